' A user control that splits a person's name into salutation, first, middle, last and suffix
' inputs, and exposes each part as a property along with two composed forms: a display name and a
' sortable name. The constructor wires a mouse press on any input, as well as on the control
' itself, to raise Selected with this instance. Focus moves from the salutation to the first name,
' and from the first name to the last name on Return. Salutation choices are loaded from a
' caret-delimited string.
Namespace MinoNix
Public Class control_NameField
    Public Event Changed(ByVal Name As String)
    Public Event Selected(ByVal sender As control_NameField)
    Private m_Address As New cls_Address
    ''' <summary>
    ''' Separates entries passed to SalutationList. For example, "Mr^Mrs^ ^Dr" yields three items,
    ''' because blank entries are dropped.
    ''' </summary>
    Public Const Delimiter As String = "^"

    ''' <summary>
    ''' Compares Index with the eNameFields values and sets the watermark of the matching input. Any
    ''' other index value changes nothing.
    ''' </summary>
    Default Public WriteOnly Property Label(ByVal Index As Integer) As String
        Set(ByVal value As String)
            Select Case Index

                Case eNameFields.Salutation
                    cbo_Salutation.WatermarkText = value
                Case eNameFields.FirstName
                    txt_First.WatermarkText = value
                Case eNameFields.MiddleName
                    txt_Middle.WatermarkText = value
                Case eNameFields.LastName
                    txt_Last.WatermarkText = value
                Case eNameFields.Suffix
                    txt_Suffix.WatermarkText = value
            End Select
        End Set
    End Property


    Public ReadOnly Property FullName() As String
        Get
            Dim Result As String

            ' The parts are joined with a space even when a part is empty. For example, a
            ' salutation and suffix with all else blank gives "Mr    Jr", with four spaces between
            ' them.
            Result = cbo_Salutation.Text + " " + txt_First.Text + " " + txt_Middle.Text + " " + txt_Last.Text + " " + txt_Suffix.Text
            ' Remove any double spaces caused by a blank field
            Result = Replace(Result, "  ", " ")
            Result = Replace(Result, "  ", " ")
            ' Each pass turns a run of n spaces into ceil(n/2), so three passes collapse runs of
            ' up to eight spaces. Single leading or trailing spaces are not removed.
            Result = Replace(Result, "  ", " ")
            Return Result

        End Get
    End Property
    Public ReadOnly Property SortableName() As String
        Get
            ' Starts as "None". A surname replaces it, and a first name is appended after a comma,
            ' so Lee, Jr and Ann give "Lee Jr, Ann".
            Dim Result As String = "None"


            If txt_Last.TextLength > 0 Then
                Result = txt_Last.Text
                If txt_Suffix.TextLength > 0 Then Result += " " + txt_Suffix.Text
            End If
            If txt_First.TextLength > 0 Then Result += ", " + txt_First.Text

            ' Remove any double spaces caused by a blank field
            Result = Replace(Result, "  ", " ")
            Result = Replace(Result, "  ", " ")
            Result = Replace(Result, "  ", " ")
            Return Result

        End Get
    End Property

    ' Access a string containing the first name of the contact
    Public Property FirstName() As String
        Get
            ' Any exception reading the control yields an empty string. The setter trims its
            ' value, and a Nothing value throws on Trim inside the Try, leaving the text
            ' unchanged.
            Dim Result = ""
            Try
                Result = txt_First.Text
            Catch ex As Exception

            End Try
            Return Trim(Result)
        End Get
        Set(ByVal value As String)
            Try
                txt_First.Text = value.Trim
            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Property Surname() As String
        Get
            Dim Result As String = ""
            Try
                Result = Trim(txt_Last.Text)
            Catch ex As Exception

            End Try
            Return Result
        End Get
        Set(ByVal value As String)
            Try
                txt_Last.Text = value.Trim
            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Property Salutation() As String
        Get
            Dim Result As String = ""
            Try
                ' Unlike the first name and surname, the salutation is returned without trimming.
                Result = cbo_Salutation.Text
            Catch ex As Exception

            End Try
            Return Result
        End Get
        Set(ByVal value As String)
            Try
                cbo_Salutation.Text = value.Trim
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property Suffix() As String
        Get
            Try
                Return Trim(txt_Suffix.Text)
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                txt_Suffix.Text = value.Trim
            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Property Middle() As String
        Get
            Try
                ' The middle name is neither trimmed on read nor on write.
                Return txt_Middle.Text
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                txt_Middle.Text = value
            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Property FirstName_Width() As Integer
        Get
            ' The width is the SplitContainer1 splitter distance, and 0 is returned when txt_First
            ' is Nothing.
            If Not IsNothing(txt_First) Then
                Return SplitContainer1.SplitterDistance
            End If
            Return 0
        End Get
        Set(ByVal value As Integer)
            If Not IsNothing(txt_First) Then SplitContainer1.SplitterDistance = value
        End Set
    End Property
    Public Property MiddleWidth() As Integer
        Get
            ' check added as NULL controls occurred during debugging
            If Not IsNothing(txt_Last) Then
                Return txt_Middle.Width
            End If
            Return 0
        End Get
        Set(ByVal value As Integer)
            ' check added as NULL controls occurred during debugging
            If Not IsNothing(txt_Last) Then txt_Middle.Width = value
        End Set
    End Property


    Public Sub SalutationList(ByVal DelimitedList As String)
        Dim Field As String

        ' Clear the existing list
        cbo_Salutation.Items.Clear()

        ' Add each salutation into the list
        If DelimitedList.Length > 0 Then
            For Each Field In Split(DelimitedList, Delimiter)
                If Trim(Field).Length > 0 Then
                    cbo_Salutation.Items.Add(Trim(Field))
                End If
            Next

        End If
    End Sub

    ' Build a contact name from the salutation, first name and surname
    Private Function _BuildContactFromFields() As String
        ' Builds "Salutation First Last", skipping an empty salutation or first name. Middle name
        ' and suffix are not included, and the final Trim drops the trailing space when the
        ' surname is empty.
        Dim Result = ""
        ' Add the salutation
        If cbo_Salutation.Text.Length > 0 Then Result = cbo_Salutation.Text + " "

        ' Add the first name
        If Trim(txt_First.TextLength) > 0 Then Result = Result + Trim(txt_First.Text) + " "

        ' Add the surname
        Result = Trim(Result + txt_Last.Text)
        Return Result

    End Function

    ''' <summary>
    ''' Clears all five inputs but leaves the salutation list items in place.
    ''' </summary>
    Friend Sub Reset()

        cbo_Salutation.Text = ""
        txt_Last.Text = ""
        txt_Middle.Text = ""
        txt_First.Text = ""
        txt_Suffix.Text = ""
    End Sub


    ''' <summary>
    ''' Handles MouseDown on the control itself, and on every input through the handlers added in
    ''' the constructor.
    ''' </summary>
    Private Sub clickMe(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        RaiseEvent Selected(Me)
    End Sub


    Private Sub cbo_Salutation_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_Salutation.SelectedValueChanged
        ' Choosing a salutation moves the user straight on to the first name.
        txt_First.Focus()
    End Sub

    Private Sub txt_First_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_First.KeyPress
        ' Return in the first name skips the middle name and goes to the surname.
        If e.KeyChar = Chr(Keys.Return) Then txt_Last.Focus()
    End Sub
#Region "set focuses"
    Private Sub control_NameField_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Set focus into the first name
        txt_First.Focus()
    End Sub
#End Region

    Private Sub control_NameField_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The splitters take the panel's second background colour so they blend into it.
        Splitter1.BackColor = PanelEx_Name.Style.BackColor2.Color
        Splitter2.BackColor = PanelEx_Name.Style.BackColor2.Color

    End Sub

    Private Sub control_NameField_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The division yields a Double, which is rounded to even when assigned. For example, 255
        ' gives 25.5, which becomes 26, and 245 gives 24.5, which becomes 24.
        txt_Middle.Width = Me.Width / 10

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' selected events are generated for each textbox
        AddHandler txt_First.MouseDown, AddressOf clickMe
        ' These handlers must follow InitializeComponent, because the inputs only exist after it
        ' runs.
        AddHandler txt_Middle.MouseDown, AddressOf clickMe
        AddHandler txt_Last.MouseDown, AddressOf clickMe
        AddHandler txt_Suffix.MouseDown, AddressOf clickMe
        AddHandler cbo_Salutation.MouseDown, AddressOf clickMe

    End Sub
End Class
End Namespace
