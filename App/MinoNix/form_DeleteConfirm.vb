Namespace MinoNix
Public Class form_DeleteConfirm
    Private m_count As Integer
    Private m_Deletedeals As Boolean
    Private m_IOwnCount As Integer

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Both counts zero: Load treats all items as owned and hides the warning.
        m_count = 0
        m_Deletedeals = False
        m_IOwnCount = 0
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal ItemCount As Integer, ByVal DeletingDeals As Boolean, ByVal IOwn As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        m_count = ItemCount
        m_Deletedeals = DeletingDeals
        m_IOwnCount = IOwn
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Private Sub form_DeleteConfirm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Equal counts mean the user owns every item; shrinking by the warning's height removes
        ' its docked strip.
        If m_count = m_IOwnCount Then
            ' All are mine. Get rid of warningbox and shorten the form
            Me.Height -= WarningBox1.Height
            WarningBox1.Visible = False
        Else
            Dim i As Integer
            ' Items owned by others, e.g. 5 deals with 3 owned reads "2 Deals."
            i = m_count - m_IOwnCount
            WarningBox1.Text = "You are <b>not</b> the owner of " + i.ToString & IIf(m_Deletedeals, " Deal", " Contact") & IIf(i > 1, "s.", ".")
        End If

        ' Only counts above 1 take the plural.
        Me.lbl_DeleteItemsMessage.Text = "Delete " + m_count.ToString & IIf(m_Deletedeals, " Deal", " Contact") & IIf(m_count > 1, "s?", "?")

        If g.Storage.StorageOnline Then
            ' Index 1 is the cloud image.
            PictureBox1.Image = ImageList1.Images(1)
        End If
    End Sub

    Private Sub rbtn_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub rbtn_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_OK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
End Namespace
