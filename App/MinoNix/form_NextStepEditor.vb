' A dialog that sets the next step and next date on a batch of contacts and deals given by ID.
' Load builds both field editors from the contact template and adds the deal template's next-step
' choices. The change button writes only the ticked fields to each matching record, counts the
' updates, marks the pipeline dirty, refreshes the list, calendar and task displays, and returns
' OK. Done returns Cancel.
Namespace MinoNix
Public Class form_NextStepEditor

    Public NewNextStep As String = ""
    ''' <summary>
    ''' In Visual Basic, Nothing for a Date is Date.MinValue.
    ''' </summary>
    Public NewNextDate As Date = Nothing

    Public m_DealsUpdated As Integer = 0
    Public m_ContactsUpdated As Integer = 0
    Public DealsContactsUpdated As Integer = 0

    ''' <summary>
    ''' Each ID may be a contact key or a deal key. The list is set only by the constructor.
    ''' </summary>
    Private m_DealContactIDs As ArrayList

    Public ReadOnly Property DealsUpdated As Integer
        Get
            Return m_DealsUpdated
        End Get
    End Property
    Public ReadOnly Property ContactsUpdated As Integer
        Get
            Return m_ContactsUpdated
        End Get
    End Property

    Private Sub rbtn_ChangeOrAppend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_ChangeOrAppend.Click

        ' Both values are read once before the loop, so every selected record gets the same step
        ' and date.
        NewNextStep = Control_Field_NextStep.Text.Trim
        NewNextDate = Control_Field_NextDate.ValueOfDate

        ' An empty list updates nothing, but the dialog still returns OK.
        If m_DealContactIDs.Count > 0 Then
            For Each DealContactID As String In m_DealContactIDs
                'Process for contacts.
                If Current_Pipeline.Contacts.ContainsKey(DealContactID) Then
                    Dim Contact As cls_Contact = Current_Pipeline.Contacts.Item(DealContactID)
                    If CheckBoxNextStep.Checked Then Contact.NextStep = NewNextStep
                    If CheckBoxNextDate.Checked Then Contact.NextDate = NewNextDate
                    ' The count rises even when neither checkbox is ticked.
                    m_ContactsUpdated += 1
                    Current_Pipeline.Dirty = True
                    Current_Pipeline.ContactDisplay.Display_Change_Item(Contact)
                    Current_Pipeline.CalendarDisplay.ContactChanged(Contact)
                    Current_Pipeline.TaskDisplay.Display_ContactChanged(Contact)
                ElseIf Current_Pipeline.Opportunities.ContainsKey(DealContactID) Then
                    Dim Deal As cls_Opportunity = Current_Pipeline.Opportunities.Item(DealContactID)
                    If CheckBoxNextStep.Checked Then Deal.NextStep = NewNextStep
                    If CheckBoxNextDate.Checked Then Deal.NextDate = NewNextDate
                    m_DealsUpdated += 1
                    Current_Pipeline.Dirty = True
                    Current_Pipeline.DealDisplay.Display_Change_Item(Deal)
                    Current_Pipeline.CalendarDisplay.DealChanged(Deal)
                    Current_Pipeline.TaskDisplay.Display_DealChanged(Deal)
                End If
            Next
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub form_NextStepEditor_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Set up the next step and date fields.

        Dim Template_Contact As cls_Template = g.Contact_Template
        Dim Template_Deal As cls_Template = g.Deal_Template

        ' Copies, so the dialog's changes below leave the contact template as it is.
        Dim nextstep_Contact As New cls_FieldProperty
        ' The field is rebuilt from its string form, so the items added below stay off the
        ' template.
        nextstep_Contact.FromString(Template_Contact.FieldProperties.Item(CustomerFieldID.NextStep.ToString).ToString)
        ' This property is used directly and only read here.
        Dim nextstep_deal As cls_FieldProperty = Template_Deal.FieldProperties.Item(DealFieldID.NextStep.ToString)

        ' Deal choices are added without duplicates. For example, contact [Call, Email] and deal
        ' [Email, Demo] give [Call, Email, Demo].
        For Each nextstepitem As String In nextstep_deal.Items
            If Not nextstep_Contact.Items.Contains(nextstepitem) Then
                nextstep_Contact.Items.Add(nextstepitem)
            End If
        Next

        nextstep_Contact.Label = "Next Step"
        ' A blank default means the dialog opens with no step set.
        nextstep_Contact.DefaultValue = ""
        Control_Field_NextStep.Properties = nextstep_Contact

        Dim nextdate As New cls_FieldProperty
        nextdate.FromString(Template_Contact.FieldProperties.Item(CustomerFieldID.NextDate.ToString).ToString)
        nextdate.Label = "Next date"
        Control_Field_NextDate.Properties = nextdate

    End Sub

    Private Sub rbtn_Clear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Clear.Click
        Control_Field_NextDate.ValueOfDate = Nothing
        Control_Field_NextStep.Text = ""
    End Sub

    Private Sub rbtn_Done_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Done.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New(DealContactIDs As ArrayList)

        ' This call is required by the designer.
        InitializeComponent()

        m_DealContactIDs = DealContactIDs
        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
End Namespace
