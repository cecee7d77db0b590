' Dialog that moves deals and contacts between the local pipeline objects and a cloud list
' service, showing progress while it works. Each public entry point logs in with a list name and
' password. It then pages data down in fixed-size windows, or builds batches of item and field
' records and sends them up. Cancellation is cooperative: the button sets m_cancel, and each loop
' reads it after Application.DoEvents has let the click through. Results go back through the ByRef
' pipeline, the DownloadComplete or LoadCloudViewComplete events, and ErrorMessage. Every path
' ends by closing the form.
Imports DevComponents.DotNetBar

Namespace MinoNix
Public Class form_WheelhouseTransferDialog
    ''' <summary>
    ''' Orders ListView items from high to low by one contact key. Each item's Tag is looked up in
    ''' Contacts, and the contacts' DataKey(FieldIndex) values are compared. Contacts and FieldIndex
    ''' must be set before a sort starts; every Tag must be a key in Contacts.
    ''' </summary>
    Private Class Descend
        Implements IComparer
        Dim Column As Integer
        Sub New(ByVal aColumn As Integer)
            Column = aColumn
        End Sub
        Public FieldIndex As Integer
        Private xContact As cls_Contact
        Private yContact As cls_Contact
        Public Contacts As Hashtable
        ''' <summary>
        ''' x and y are swapped on purpose, so the CompareTo result is the reverse of Ascend's. That
        ''' reversal is what makes this sorter descending.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim objItemx As ListViewItem = y
            Dim objItemy As ListViewItem = x
            xContact = CType(Contacts(objItemx.Tag), cls_Contact)
            yContact = CType(Contacts(objItemy.Tag), cls_Contact)
            Return xContact.DataKey(FieldIndex).CompareTo(yContact.DataKey(FieldIndex))
        End Function
    End Class
    ''' <summary>
    ''' Same lookup as Descend, but it compares x to y in their given order, so smaller keys come
    ''' first.
    ''' </summary>
    Private Class Ascend
        Implements IComparer
        Dim Column As Integer
        Sub New(ByVal aColumn As Integer)
            Column = aColumn
        End Sub
        Public FieldIndex As Integer
        Private xContact As cls_Contact
        Private yContact As cls_Contact
        Public Contacts As Hashtable
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim objItemX As ListViewItem = x
            Dim objItemy As ListViewItem = y
            xContact = CType(Contacts(objItemX.Tag), cls_Contact)
            yContact = CType(Contacts(objItemy.Tag), cls_Contact)
            Return xContact.DataKey(FieldIndex).CompareTo(yContact.DataKey(FieldIndex))
        End Function
    End Class

    ''' <summary>
    ''' Orders ListView groups by header text. It tries, in order, dates, then numbers with any "%"
    ''' signs removed, then plain strings. The final sign depends on the SortOrder passed to the
    ''' constructor.
    ''' </summary>
    Private Class ListViewGroupSorter
        Implements System.Collections.IComparer
        Private order As SortOrder
        Public Sub New(ByVal theOrder As SortOrder)
            order = theOrder
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim returnVal As Integer
            ' ToString of a ListViewGroup gives its Header. Percent signs are stripped only for
            ' the IsDate and IsNumeric tests, so "12%" counts as numeric.
            Dim Headerx As String = Replace(x.ToString, "%", "")
            Dim Headery As String = Replace(y.ToString, "%", "")

            ' Determine whether the type being compared is a date type.
            If IsDate(Headerx) And IsDate(Headery) Then
                ' Call DateTime's Compare method to compare the group headers.
                Dim firstDate As DateTime = CDate(x.ToString)
                ' Both headers must pass IsDate before this branch is used. The parse here uses
                ' the unstripped text.
                Dim secondDate As DateTime = CDate(y.ToString)
                returnVal = DateTime.Compare(firstDate, secondDate)
            Else
                ' Determine whether the type being compared is a numeric type.
                If IsNumeric(Headerx) And IsNumeric(Headery) Then
                    ' Compare numbers.
                    Dim x1 As Decimal = Headerx
                    ' Assigning the stripped text to Decimal converts it. For example, "45%" and
                    ' "7%" become 45 and 7, so Decimal.Compare gives 1.
                    Dim y1 As Decimal = Headery
                    returnVal = Decimal.Compare(x1, y1)
                Else
                    ' Compare the ListViewGroup headers as strings.
                    returnVal = [String].Compare(CType(x, ListViewGroup).Header, CType(y, ListViewGroup).Header)
                End If
            End If

            ' Determine whether the sort order is ascending.
            If Me.order = System.Windows.Forms.SortOrder.Ascending Then
                ' Invert the comparison result.
                returnVal = -returnVal
            End If
            ' With the headers "45%" and "7%", an Ascending sorter returns -1 after the negation
            ' and a Descending one returns 1. Mixed headers, such as one date and one number, fall
            ' through to the string comparison.
            Return returnVal

        End Function
    End Class
    ''' <summary>
    ''' Raised by both LoadFromWheelhouse overloads only when the download was not cancelled. It
    ''' carries the newly built pipeline.
    ''' </summary>
    Public Event DownloadComplete(ByVal ThePipeline As cls_Pipeline)
    ''' <summary>
    ''' Raised by LoadCloudViewList after CloudContactList or CloudDealList has been refilled,
    ''' unless the user cancelled.
    ''' </summary>
    Public Event LoadCloudViewComplete()
    ''' <summary>
    ''' Set by ButtonX1_Click and polled inside every transfer loop. The LoadFromWheelhouse and
    ''' Save2Wheelhouse entry points reset it to False; LoadCloudViewList does not.
    ''' </summary>
    Private m_cancel As Boolean

    ''' <summary>
    ''' Holds the reason for an early exit on bad input, so the caller can read it after the dialog
    ''' closes. Login and network failures are shown in a message box instead and leave it empty.
    ''' </summary>
    Public ErrorMessage As String = ""

    ''' <summary>
    ''' Refills the shared cloud list for one item type in windows of 100. With a Salesowner it uses
    ''' the ByOwner count and view calls, otherwise the plain ones. Each window's JSON is parsed
    ''' once for the progress display and once more into the target list. The loop stops when the
    ''' service returns an empty string or the user cancels.
    ''' </summary>
    Public Sub LoadCloudViewList(ByVal ListName As String, ByVal Password As String, ByVal Type As cls_WheelhouseItemList.cls_Item.ItemType, Optional ByVal Salesowner As String = "")
        Dim WorkerClient As CloudClientServices.client_services
        Dim TypeCount As Integer
        Dim Batchsize As Integer
        Dim BatchStart As Integer
        Dim BatchEnd As Integer
        Dim Batch As cls_WheelhouseItemList
        Dim ItemList As cls_WheelhouseItemList
        Dim JSON As String
        Dim CurrentItem As cls_WheelhouseItemList.cls_Item
        Dim TypeDescription As String = ""
        ' Only Contact and Deal have a target list. Any other type closes the dialog at once, with
        ' no message and no event.
        Select Case Type
            Case cls_WheelhouseItemList.cls_Item.ItemType.Contact
                ItemList = CloudContactList
                TypeDescription = "Contact"
            Case cls_WheelhouseItemList.cls_Item.ItemType.Deal
                ItemList = CloudDealList
                TypeDescription = "Deal"
            Case Else
                Me.Cursor = Cursors.Default
                Me.Close()
                Exit Sub
        End Select
        WorkerClient = New CloudClientServices.client_services
        'First we test the size of the database.
        TypeCount = 0
        Try
            TextBoxX1.Text = "Query @Cloud"
            Try
                ' The two result codes checked here come from the service. 0 is reported as a
                ' missing database and 1 as a wrong password; any other value goes on to the
                ' count.
                If WorkerClient.List_Login(ListName, Password) = 0 Then
                    Me.Close()
                    MessageBoxEx.Show("There is no database " & ListName, "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                ElseIf WorkerClient.List_Login(ListName, Password) = 1 Then
                    Me.Close()
                    MessageBoxEx.Show("Unable to connect to the database " & ListName & " with the password provided.", "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Catch ex As Exception
                Me.Close()
                MessageBoxEx.Show("Unable to connect to the database " & ListName & ": " & ex.Message, "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try
            ' The count only sizes the progress bar. The download loop itself runs until an empty
            ' response and does not rely on it.
            If Salesowner.Length > 0 Then
                TypeCount = WorkerClient.Items_CountByOwners(ListName, Type, Salesowner)
            Else
                TypeCount = WorkerClient.Items_Count(ListName, Type)
            End If
            ' The type is pluralised unless the count is exactly 1. For example, 0 gives "There
            ' are 0 Contacts" and 1 gives "There is 1 Contact" in form.
            TextBoxX1.Text &= vbCrLf & "There are " & TypeCount.ToString & " " & IIf(TypeCount = 1, TypeDescription, TypeDescription & "s")
            ProgressBarX1.Maximum = TypeCount
        Catch ex As Exception
            Me.Close()
            MessageBoxEx.Show("Unable to connect to the database " & ListName & ": " & ex.Message, "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' The target list is cleared before the first request. A failure after this point leaves
        ' it partly or wholly empty.
        ItemList.Fields.Clear()
        ItemList.Items.Clear()
        '
        'Now ready to download TypeCount items.
        BatchStart = 0
        ' The window runs from BatchStart to BatchEnd: 0–100, then 100–200, and so on. The 4
        ' passed to the view calls is forwarded to the service unchanged.
        Batchsize = 100
        BatchEnd = Batchsize

        ' One Batch object is reused for every window and is only used to list the names being
        ' downloaded.
        Batch = New cls_WheelhouseItemList
        Try
            JSON = ""
            If Salesowner.Length > 0 Then
                JSON = WorkerClient.Items_View_ByOwner(ListName, Salesowner, Type, 4, BatchStart, BatchEnd)
            Else
                JSON = WorkerClient.Items_View(ListName, Type, 4, BatchStart, BatchEnd)
            End If
            ' Any exception inside this Try ends the download quietly. Execution then goes on to
            ' the completion step with whatever windows were merged so far.
            Do While JSON.Length > 0 And Not m_cancel
                ' Each item name is prepended to the text box, so the newest name is on top. The
                ' bar advances one step per item received.
                Batch.FromString(JSON, True)
                For Each CurrentItem In Batch.Items
                    TextBoxX1.Text = TypeDescription & ": " & CurrentItem.Name & vbCrLf & TextBoxX1.Text
                    ProgressBarX1.Value += 1
                    ProgressBarX1.Text = ProgressBarX1.Value.ToString & " of " & ProgressBarX1.Maximum.ToString
                    Application.DoEvents()

                Next
                ' The same JSON is merged into the shared list, which collects all windows.
                ItemList.FromString(JSON, False)
                ' The next window starts where the last one ended. With a size of 100, the third
                ' request covers 200–300.
                BatchStart = BatchEnd
                BatchEnd = BatchStart + Batchsize
                If Salesowner.Length > 0 Then
                    JSON = WorkerClient.Items_View_ByOwner(ListName, Salesowner, Type, 4, BatchStart, BatchEnd)
                Else
                    JSON = WorkerClient.Items_View(ListName, Type, 4, BatchStart, BatchEnd)
                End If
                Application.DoEvents()
            Loop
        Catch ex As Exception
        End Try
        ' The completion event is raised only when the user did not cancel. The form closes in
        ' both cases.
        If Not m_cancel Then
            TextBoxX1.Text &= vbCrLf & "Updating"
            Application.DoEvents()
            RaiseEvent LoadCloudViewComplete()

            Application.DoEvents()
        End If
        'Ok we are done. Close down the window.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds a fresh pipeline from the cloud list for the given sales owners. It downloads all
    ''' deals (item type 1) first, then all contacts (type 2), 25 at a time. The caller's pipeline
    ''' must not be Nothing. It is kept if a check or the login fails, and replaced by the new
    ''' object once the login succeeds.
    ''' </summary>
    Public Sub LoadFromWheelhouse(ByVal ListName As String, ByVal Password As String, ByRef ThePipeline As cls_Pipeline, ByVal SalesOwners As String)
        Application.DoEvents()
        Dim DealCount, ContactCount As Integer
        Dim TimeNow As Date = Now
        m_cancel = False
        ErrorMessage = ""
        ' List names must be 1 to 50 characters long. Nothing, empty and longer names all give the
        ' same message.
        If IsNothing(ListName) Then
            Me.ErrorMessage = "A database name was not provided."
            Me.Close()
            Exit Sub
        ElseIf ListName.Length = 0 Or ListName.Length > 50 Then
            Me.ErrorMessage = "A database name was not provided."
            Me.Close()
            Exit Sub
        End If

        If IsNothing(ThePipeline) Then
            Me.ErrorMessage = "No current pipeline"
            Me.Close()
            Exit Sub
        End If
        Me.TitleText = Me.TitleText & ": " & ListName
        'First we figure out full size of the clouds.
        Dim WorkerClient As New CloudClientServices.client_services
        Try
            ' The login is checked before ThePipeline is replaced, so a failed login keeps the
            ' caller's existing pipeline.
            If WorkerClient.List_Login(ListName, Password) = 0 Then
                Me.Close()
                MessageBoxEx.Show("There is no database " & ListName, "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            ElseIf WorkerClient.List_Login(ListName, Password) = 1 Then
                Me.Close()
                MessageBoxEx.Show("Unable to connect to the database " & ListName & " with the password provided.", "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Catch ex As Exception
            Me.Close()
            MessageBoxEx.Show("Unable to connect to the database " & ListName & ": " & ex.Message, "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' A new pipeline is built, and its load events drive the running text display. The
        ' handlers must be attached before the first Load call, or the first batch's names would
        ' not be shown.
        ThePipeline = New cls_Pipeline
        AddHandler ThePipeline.DealLoaded, AddressOf _DisplayLoadedDeal
        AddHandler ThePipeline.ContactLoaded, AddressOf _DisplayLoadedContact

        ' Windows are 25 items wide: 0–25, 25–50, 50–75, and so on.
        Dim Batchsize As Integer = 25
        Application.DoEvents()
        TextBoxX1.Text = "Query @Cloud"
        'First we test the size of the database.
        Dim BatchStart As Integer
        Try
            ' When SalesOwners is empty, the unfiltered counts are used. The batch calls below
            ' still go through List_GetBatchByOwner with that empty owner string.
            If SalesOwners.Length > 0 Then
                DealCount = WorkerClient.Items_CountByOwners(ListName, 1, SalesOwners)
                ContactCount = WorkerClient.Items_CountByOwners(ListName, 2, SalesOwners)
            Else
                DealCount = WorkerClient.Items_Count(ListName, 1)
                ContactCount = WorkerClient.Items_Count(ListName, 2)
            End If


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Me.Close()
            MessageBoxEx.Show(ex.Message)
            Exit Sub
        End Try
        Application.DoEvents()
        BatchStart = 0
        Dim JSON As String

        ' If the count is 0, no deal request is made at all.
        If DealCount > 0 Then
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = DealCount
            TextBoxX1.Text = "Downloading Deals"
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            Try
                JSON = WorkerClient.List_GetBatchByOwner(ListName, 1, BatchStart, BatchStart + Batchsize, SalesOwners)

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                Me.Close()
                MessageBoxEx.Show(ex.Message)
                Exit Sub
            End Try
            Application.DoEvents()
            Me.Cursor = Cursors.Default

            ' The server signals the end by returning an empty string. Each non-empty window is
            ' fed to ThePipeline.Load, which merges it into the growing pipeline.
            Do While JSON.Length > 0 And Not m_cancel
                Application.DoEvents()
                ThePipeline.Load(JSON, False, False)
                ProgressBarX1.Text = ThePipeline.Opportunities.Count.ToString & " of " & DealCount.ToString & " Deals"
                ' Progress follows the pipeline's actual deal count, not the number of requests.
                ' If the count returned earlier is too small, Value can go past Maximum.
                ProgressBarX1.Value = ThePipeline.Opportunities.Count
                Application.DoEvents()
                BatchStart += Batchsize
                Me.Cursor = Cursors.WaitCursor
                Try
                    JSON = WorkerClient.List_GetBatchByOwner(ListName, 1, BatchStart, BatchStart + Batchsize, SalesOwners)

                    Application.DoEvents()
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    MessageBoxEx.Show(ex.Message)
                    Exit Sub
                End Try
                Me.Cursor = Cursors.Default
            Loop
        End If
        ' A cancel during the deals closes the form before any contacts are fetched. The pipeline
        ' then holds only the deals loaded so far, and no event is raised.
        If m_cancel Then
            Me.Cursor = Cursors.Default
            Me.Close()
            Exit Sub
        End If
        Application.DoEvents()
        BatchStart = 0
        ' The contact pass restarts the window at 0. It follows the same end rule as the deals,
        ' with progress taken from ThePipeline.ContactCount.
        If ContactCount > 0 Then
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ContactCount
            TextBoxX1.Text = "Downloading Contacts"
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            Try
                JSON = WorkerClient.List_GetBatchByOwner(ListName, 2, BatchStart, BatchStart + Batchsize, SalesOwners)

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                Me.Close()
                MessageBoxEx.Show(ex.Message)
                Exit Sub
            End Try
            Me.Cursor = Cursors.Default
            Do While JSON.Length > 0 And Not m_cancel
                TextBoxX1.Text &= vbCrLf & "Processing Contacts"
                Application.DoEvents()
                ThePipeline.Load(JSON, False, False)
                ProgressBarX1.Text = ThePipeline.ContactCount.ToString & " of " & ContactCount.ToString & " Contacts"
                ProgressBarX1.Value = ThePipeline.ContactCount
                Application.DoEvents()
                BatchStart += Batchsize
                Me.Cursor = Cursors.WaitCursor
                Try
                    TextBoxX1.Text &= vbCrLf & "Downloading Contacts"
                    JSON = WorkerClient.List_GetBatchByOwner(ListName, 2, BatchStart, BatchStart + Batchsize, SalesOwners)
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    MessageBoxEx.Show(ex.Message)
                    Exit Sub
                End Try
                Me.Cursor = Cursors.Default
                TextBoxX1.Text &= vbCrLf & "Processing Contacts"

            Loop
        End If
        ' The bar is forced to full even when fewer items arrived than were counted.
        ProgressBarX1.Value = ProgressBarX1.Maximum
        Application.DoEvents()
        ' DownloadComplete hands the new pipeline to listeners. After a cancel during the
        ' contacts, ThePipeline still refers to the partial pipeline, but no event is raised.
        If Not m_cancel Then

            TextBoxX1.Text &= vbCrLf & "Updating"
            Application.DoEvents()
            RaiseEvent DownloadComplete(ThePipeline)
            Application.DoEvents()
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Loads every deal and contact in the list without any owner filter. It uses Items_Count and
    ''' List_GetBatch, with the same checks, 25-item windows and cancel handling as the owner
    ''' overload.
    ''' </summary>
    Public Sub LoadFromWheelhouse(ByVal ListName As String, ByVal Password As String, ByRef ThePipeline As cls_Pipeline)
        Application.DoEvents()

        Dim DealCount, ContactCount As Integer
        Dim TimeNow As Date = Now
        m_cancel = False
        ErrorMessage = ""
        If IsNothing(ListName) Then
            Me.ErrorMessage = "A database name was not provided."
            Me.Close()
            Exit Sub
        ElseIf ListName.Length = 0 Or ListName.Length > 50 Then
            Me.ErrorMessage = "A database name was not provided."
            Me.Close()
            Exit Sub
        End If

        If IsNothing(ThePipeline) Then
            Me.ErrorMessage = "No current pipeline"
            Me.Close()
            Exit Sub
        End If
        Me.TitleText = Me.TitleText & ": " & ListName
        'First we figure out full size of the clouds.
        Dim WorkerClient As New CloudClientServices.client_services
        Try
            If WorkerClient.List_Login(ListName, Password) = 0 Then
                Me.Close()
                MessageBoxEx.Show("There is no database " & ListName, "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            ElseIf WorkerClient.List_Login(ListName, Password) = 1 Then
                Me.Close()
                MessageBoxEx.Show("Unable to connect to the database " & ListName & " with the password provided.", "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Catch ex As Exception
            Me.Close()
            MessageBoxEx.Show("Unable to connect to the database " & ListName & ": " & ex.Message, "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ThePipeline = New cls_Pipeline
        AddHandler ThePipeline.DealLoaded, AddressOf _DisplayLoadedDeal
        AddHandler ThePipeline.ContactLoaded, AddressOf _DisplayLoadedContact

        Dim Batchsize As Integer = 25
        Application.DoEvents()
        TextBoxX1.Text = "Query @Cloud"
        'First we test the size of the database.
        Dim BatchStart As Integer
        Try
            ' Item type 1 is counted and shown as deals, and type 2 as contacts.
            DealCount = WorkerClient.Items_Count(ListName, 1)
            ContactCount = WorkerClient.Items_Count(ListName, 2)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Me.Close()
            MessageBoxEx.Show(ex.Message)
            Exit Sub
        End Try
        Application.DoEvents()
        BatchStart = 0
        Dim JSON As String

        If DealCount > 0 Then
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = DealCount
            TextBoxX1.Text = "Downloading Deals"
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            Try
                ' The first window is 0–25. Later windows move forward by Batchsize inside the
                ' loop.
                JSON = WorkerClient.List_GetBatch(ListName, 1, BatchStart, BatchStart + Batchsize)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                Me.Close()
                MessageBoxEx.Show(ex.Message)
                Exit Sub
            End Try
            Application.DoEvents()
            Me.Cursor = Cursors.Default

            Do While JSON.Length > 0 And Not m_cancel
                Application.DoEvents()
                ThePipeline.Load(JSON, False, False)
                ProgressBarX1.Text = ThePipeline.Opportunities.Count.ToString & " of " & DealCount.ToString & " Deals"
                ProgressBarX1.Value = ThePipeline.Opportunities.Count
                Application.DoEvents()
                BatchStart += Batchsize
                Me.Cursor = Cursors.WaitCursor
                Try
                    JSON = WorkerClient.List_GetBatch(ListName, 1, BatchStart, BatchStart + Batchsize)
                    Application.DoEvents()
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    MessageBoxEx.Show(ex.Message)
                    Exit Sub
                End Try
                Me.Cursor = Cursors.Default
            Loop
        End If
        If m_cancel Then
            Me.Cursor = Cursors.Default
            Me.Close()
            Exit Sub
        End If
        Application.DoEvents()
        BatchStart = 0
        If ContactCount > 0 Then
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ContactCount
            TextBoxX1.Text = "Downloading Contacts"
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            Try
                JSON = WorkerClient.List_GetBatch(ListName, 2, BatchStart, BatchStart + Batchsize)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                Me.Close()
                MessageBoxEx.Show(ex.Message)
                Exit Sub
            End Try
            Me.Cursor = Cursors.Default
            Do While JSON.Length > 0 And Not m_cancel
                TextBoxX1.Text &= vbCrLf & "Processing Contacts"
                Application.DoEvents()
                ThePipeline.Load(JSON, False, False)
                ProgressBarX1.Text = ThePipeline.ContactCount.ToString & " of " & ContactCount.ToString & " Contacts"
                ProgressBarX1.Value = ThePipeline.ContactCount
                Application.DoEvents()
                BatchStart += Batchsize
                Me.Cursor = Cursors.WaitCursor
                Try
                    TextBoxX1.Text &= vbCrLf & "Downloading Contacts"
                    JSON = WorkerClient.List_GetBatch(ListName, 2, BatchStart, BatchStart + Batchsize)
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    MessageBoxEx.Show(ex.Message)
                    Exit Sub
                End Try
                Me.Cursor = Cursors.Default
                TextBoxX1.Text &= vbCrLf & "Processing Contacts"

            Loop
        End If
        ProgressBarX1.Value = ProgressBarX1.Maximum
        Application.DoEvents()
        If Not m_cancel Then

            TextBoxX1.Text &= vbCrLf & "Updating"
            Application.DoEvents()
            RaiseEvent DownloadComplete(ThePipeline)
            Application.DoEvents()
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Handler for the pipeline's DealLoaded event, also called directly while saving. It prepends
    ''' "value of max. Deal: name" to at most the first 3000 characters of the old text. This keeps
    ''' the box from growing without limit while the newest line stays on top.
    ''' </summary>
    Private Sub _DisplayLoadedDeal(ByVal TheName As String, ByVal ID As String)
        TextBoxX1.Text = ProgressBarX1.Value.ToString & " of " & _
        ProgressBarX1.Maximum.ToString & ". Deal: " & _
       TheName & vbCrLf & Microsoft.VisualBasic.Left(TextBoxX1.Text, 3000)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Same display rule as _DisplayLoadedDeal, used for ContactLoaded events and for contacts
    ''' during a save.
    ''' </summary>
    Private Sub _DisplayLoadedContact(ByVal TheName As String, ByVal ID As String)
        TextBoxX1.Text = ProgressBarX1.Value.ToString & " of " & _
        ProgressBarX1.Maximum.ToString & ". Contact: " & _
       TheName & vbCrLf & Microsoft.VisualBasic.Left(TextBoxX1.Text, 3000)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Uploads the whole pipeline, deals first and then contacts. It sends a batch each time more
    ''' than BatchSize items have been collected, and sends any remainder after each loop. Each item
    ''' goes into Batch.Items under its IID. Its non-empty fields go into Batch.Fields, each tagged
    ''' with the same ID, so the service can match fields to items.
    ''' </summary>
    Public Sub Save2Wheelhouse_original(ByVal ListName As String, ByVal Password As String, ByVal ThePipeline As cls_Pipeline)
        Application.DoEvents()
        m_cancel = False
        ErrorMessage = ""
        If IsNothing(ListName) Then
            Me.ErrorMessage = "A name was not provided."
            Me.Close()
            Exit Sub
        ElseIf ListName.Length = 0 Or ListName.Length > 50 Then
            Me.ErrorMessage = "A name was not provided."
            Me.Close()
            Exit Sub
        End If

        If IsNothing(ThePipeline) Then
            Me.ErrorMessage = "No current pipeline"
            Me.Close()
            Exit Sub
        End If
        Application.DoEvents()
        Dim BatchSize As Integer = 25
        Dim CurrentContact As cls_Contact

        Dim Batch As New cls_WheelhouseItemList
        Dim SendContact As Boolean
        Dim WorkerClient As New CloudClientServices.client_services
        Try
            Select Case WorkerClient.List_Login(ListName, Password)
                Case 0
                    Me.Close()
                    MessageBoxEx.Show("There is no database " & ListName, "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Case 1
                    Me.Close()
                    MessageBoxEx.Show("Unable to connect to the database " & ListName & " with the password provided.", "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        Catch ex As Exception
            Me.Close()
            MessageBoxEx.Show("Unable to connect to the database " & ListName & ": " & ex.Message, "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        SendContact = False
        ' One progress step is taken per deal and per contact.
        ProgressBarX1.Maximum = ThePipeline.ContactCount + ThePipeline.Opportunities.Count
        Dim CurrentDeal As cls_Opportunity
        If ThePipeline.Opportunities.Count > 0 Then
            ' Opportunities is walked as a dictionary, and each entry's Value is a
            ' cls_Opportunity.
            For Each CurrentEntry As System.Collections.DictionaryEntry In ThePipeline.Opportunities
                Application.DoEvents()
                ' Exit For leaves only this loop. Items already batched are still sent by the
                ' remainder step below. Because m_cancel stays True, the contact loop then exits
                ' on its first pass.
                If m_cancel Then
                    Me.Close()
                    Exit For
                End If
                ProgressBarX1.Value += 1
                ProgressBarX1.Text = ProgressBarX1.Value.ToString & " of " & ProgressBarX1.Maximum.ToString
                CurrentDeal = CurrentEntry.Value
                Dim _CurrentDeal = CurrentDeal.Item()
                With _CurrentDeal
                    ' The item object from Item() is keyed by its IID text. A second item with the
                    ' same IID in one batch would make the Collection add throw.
                    Batch.Items.Add(_CurrentDeal, _CurrentDeal.IID.ToString)
                    ' Each listed index is read through Data(Index). Empty values are skipped by
                    ' _addField, so a batch holds only the fields that have content.
                    _addField(Batch.Fields, CurrentDeal, 2)
                    _addField(Batch.Fields, CurrentDeal, 107)
                    _addField(Batch.Fields, CurrentDeal, 101)
                    _addField(Batch.Fields, CurrentDeal, 104)
                    _addField(Batch.Fields, CurrentDeal, 108)
                    _addField(Batch.Fields, CurrentDeal, 109)
                    _addField(Batch.Fields, CurrentDeal, 110)
                    _addField(Batch.Fields, CurrentDeal, 3)
                    _addField(Batch.Fields, CurrentDeal, 1)
                    _addField(Batch.Fields, CurrentDeal, 4)
                    _addField(Batch.Fields, CurrentDeal, 105)
                    _addField(Batch.Fields, CurrentDeal, 102)
                    _addField(Batch.Fields, CurrentDeal, 103)
                    _addField(Batch.Fields, CurrentDeal, 106)
                    _addField(Batch.Fields, CurrentDeal, 100)

                    ' Indexes 201 through 220 are added as a block, 20 in all, each subject to the
                    ' same empty-value skip.
                    For I = 201 To 220
                        _addField(Batch.Fields, CurrentDeal, I)
                    Next
                    _DisplayLoadedDeal(CurrentDeal.Name, CurrentDeal.ID)
                    ' The batch is sent once it holds BatchSize + 1 items. With 60 deals, it sends
                    ' 26, then 26, then the remaining 8 after the loop.
                    If Batch.Items.Count > BatchSize Then
                        Me.Cursor = Cursors.WaitCursor
                        ProgressBarX1.Text = "Transmitting Deals"
                        Application.DoEvents()
                        Dim Result As Integer
                        Try
                            ' The service's return code is stored but not checked. Only an
                            ' exception stops the upload.
                            Result = WorkerClient.Items_Put(ListName, Batch.ToString)
                        Catch ex As Exception
                            Me.Cursor = Cursors.Default
                            Me.Close()
                            MessageBoxEx.Show(ex.Message)
                            Exit Sub
                        End Try
                        ' A fresh list replaces the sent one, so its fields and items are not sent
                        ' twice.
                        Batch = New cls_WheelhouseItemList
                        Me.Cursor = Cursors.Default
                        Application.DoEvents()
                    End If
                End With
            Next
            If Batch.Items.Count > 0 Then
                Me.Cursor = Cursors.WaitCursor
                ProgressBarX1.Text = "Transmitting Deals"
                Application.DoEvents()
                Dim Result As Integer
                Try
                    Result = WorkerClient.Items_Put(ListName, Batch.ToString)
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    MessageBoxEx.Show(ex.Message)
                    Exit Sub
                End Try
                Me.Cursor = Cursors.Default
            End If
        End If
        ' The contact pass starts with an empty batch, so deals and contacts are never sent
        ' together in one request.
        Batch = New cls_WheelhouseItemList
        Me.Cursor = Cursors.Default
        Application.DoEvents()
        ' HasContacts guards the whole contact pass. Without contacts, the bar is not forced to
        ' full.
        If ThePipeline.HasContacts Then
            Dim CurrentContactEntry As System.Collections.DictionaryEntry

            For Each CurrentContactEntry In ThePipeline.Contacts
                Application.DoEvents()
                If m_cancel Then
                    Me.Close()
                    Exit For
                End If
                ProgressBarX1.Value += 1
                ProgressBarX1.Text = ProgressBarX1.Value.ToString & " of " & ProgressBarX1.Maximum.ToString
                Application.DoEvents()
                CurrentContact = CurrentContactEntry.Value
                Dim _CurrentContact = CurrentContact.Item()
                With _CurrentContact
                    Batch.Items.Add(_CurrentContact, _CurrentContact.IID.ToString)
                    ' Contacts use their own list of field indexes. The trailing notes name three
                    ' of them; the rest are passed through by number.
                    _addField(Batch.Fields, CurrentContact, 122) 'Owner
                    _addField(Batch.Fields, CurrentContact, 123) 'Editdate
                    _addField(Batch.Fields, CurrentContact, 126) 'Createdate
                    _addField(Batch.Fields, CurrentContact, 115)
                    _addField(Batch.Fields, CurrentContact, 2)
                    _addField(Batch.Fields, CurrentContact, 119)
                    _addField(Batch.Fields, CurrentContact, 121)
                    _addField(Batch.Fields, CurrentContact, 101)
                    _addField(Batch.Fields, CurrentContact, 118)
                    _addField(Batch.Fields, CurrentContact, 127)
                    _addField(Batch.Fields, CurrentContact, 129)
                    _addField(Batch.Fields, CurrentContact, 120)
                    _addField(Batch.Fields, CurrentContact, 116)
                    _addField(Batch.Fields, CurrentContact, 114)
                    _addField(Batch.Fields, CurrentContact, 130)
                    _addField(Batch.Fields, CurrentContact, 131)
                    _addField(Batch.Fields, CurrentContact, 132)


                    _addField(Batch.Fields, CurrentContact, 102)
                    _addField(Batch.Fields, CurrentContact, 113)
                    _addField(Batch.Fields, CurrentContact, 3)
                    _addField(Batch.Fields, CurrentContact, 1)
                    _addField(Batch.Fields, CurrentContact, 125)
                    _addField(Batch.Fields, CurrentContact, 124)
                    _addField(Batch.Fields, CurrentContact, 128)
                    _addField(Batch.Fields, CurrentContact, 4)
                    _addField(Batch.Fields, CurrentContact, 107)
                    _addField(Batch.Fields, CurrentContact, 108)
                    _addField(Batch.Fields, CurrentContact, 109)
                    _addField(Batch.Fields, CurrentContact, 112)
                    _addField(Batch.Fields, CurrentContact, 106)
                    _addField(Batch.Fields, CurrentContact, 105)
                    _addField(Batch.Fields, CurrentContact, 111)
                    _addField(Batch.Fields, CurrentContact, 110)
                    _addField(Batch.Fields, CurrentContact, 117)
                    _addField(Batch.Fields, CurrentContact, 100)
                    _addField(Batch.Fields, CurrentContact, 104)
                    _addField(Batch.Fields, CurrentContact, 103)

                    ' The contact is shown by its Name_Sortable value rather than its display
                    ' name.
                    _DisplayLoadedContact(CurrentContact.Name_Sortable, CurrentContact.ID)
                    Application.DoEvents()
                    ' Contacts use the same size rule as deals: a request is sent at 26 items.
                    If Batch.Items.Count > BatchSize Then
                        Me.Cursor = Cursors.WaitCursor
                        ProgressBarX1.Text = "Transmitting Contacts"
                        Application.DoEvents()
                        Dim Result As Integer
                        Try
                            Result = WorkerClient.Items_Put(ListName, Batch.ToString)
                        Catch ex As Exception
                            Me.Cursor = Cursors.Default
                            Me.Close()
                            MessageBoxEx.Show(ex.Message)
                            Exit Sub
                        End Try
                        Batch = New cls_WheelhouseItemList
                        Me.Cursor = Cursors.Default
                    End If
                End With
            Next
            If Batch.Items.Count > 0 Then
                Me.Cursor = Cursors.WaitCursor
                ProgressBarX1.Text = "Uploading Contacts"
                Application.DoEvents()
                Dim Result As Integer
                Try
                    Result = WorkerClient.Items_Put(ListName, Batch.ToString)
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    MessageBoxEx.Show(ex.Message)
                    Exit Sub
                End Try
                Me.Cursor = Cursors.Default

            End If
            ProgressBarX1.Value = ProgressBarX1.Maximum
        End If
        Me.Cursor = Cursors.Default
        Me.Close()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Uploads the pipeline in two requests at most: one Items_Put holding every deal and one
    ''' holding every contact. Items and fields are built as in the batched upload above. Progress
    ''' lines for deals are written inline, and contacts go through _DisplayLoadedContact.
    ''' </summary>
    Public Sub Save2Wheelhouse(ByVal ListName As String, ByVal Password As String, ByVal ThePipeline As cls_Pipeline)
        Application.DoEvents()
        m_cancel = False
        ErrorMessage = ""
        If IsNothing(ListName) Then
            Me.ErrorMessage = "A name was not provided."
            Me.Close()
            Exit Sub
        ElseIf ListName.Length = 0 Or ListName.Length > 50 Then
            Me.ErrorMessage = "A name was not provided."
            Me.Close()
            Exit Sub
        End If

        If IsNothing(ThePipeline) Then
            Me.ErrorMessage = "No current pipeline"
            Me.Close()
            Exit Sub
        End If
        Application.DoEvents()
        Dim CurrentContact As cls_Contact

        Dim Batch As New cls_WheelhouseItemList
        Dim SendContact As Boolean
        Dim WorkerClient As New CloudClientServices.client_services
        Try
            Select Case WorkerClient.List_Login(ListName, Password)
                Case 0
                    Me.Close()
                    MessageBoxEx.Show("There is no database " & ListName, "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Case 1
                    Me.Close()
                    MessageBoxEx.Show("Unable to connect to the database " & ListName & " with the password provided.", "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        Catch ex As Exception
            Me.Close()
            MessageBoxEx.Show("Unable to connect to the database " & ListName & ": " & ex.Message, "Data Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        SendContact = False
        ' The bar counts deals and contacts together, so its value keeps climbing from the deal
        ' pass into the contact pass.
        ProgressBarX1.Maximum = ThePipeline.ContactCount + ThePipeline.Opportunities.Count
        Dim CurrentDeal As cls_Opportunity
        If ThePipeline.Opportunities.Count > 0 Then
            For Each CurrentEntry As System.Collections.DictionaryEntry In ThePipeline.Opportunities
                Application.DoEvents()
                If m_cancel Then
                    Me.Close()
                    Exit For
                End If
                ProgressBarX1.Value += 1
                ProgressBarX1.Text = ProgressBarX1.Value.ToString & " of " & ProgressBarX1.Maximum.ToString
                CurrentDeal = CurrentEntry.Value
                Dim _CurrentDeal = CurrentDeal.Item()
                With _CurrentDeal
                    ' All deals are collected into one list before anything is sent. Its size
                    ' therefore grows with the pipeline.
                    Batch.Items.Add(_CurrentDeal, _CurrentDeal.IID.ToString)
                    _addField(Batch.Fields, CurrentDeal, 2)
                    _addField(Batch.Fields, CurrentDeal, 107)
                    _addField(Batch.Fields, CurrentDeal, 101)
                    _addField(Batch.Fields, CurrentDeal, 104)
                    _addField(Batch.Fields, CurrentDeal, 108)
                    _addField(Batch.Fields, CurrentDeal, 109)
                    _addField(Batch.Fields, CurrentDeal, 110)
                    _addField(Batch.Fields, CurrentDeal, 3)
                    _addField(Batch.Fields, CurrentDeal, 1)
                    _addField(Batch.Fields, CurrentDeal, 4)
                    _addField(Batch.Fields, CurrentDeal, 105)
                    _addField(Batch.Fields, CurrentDeal, 102)
                    _addField(Batch.Fields, CurrentDeal, 103)
                    _addField(Batch.Fields, CurrentDeal, 106)
                    _addField(Batch.Fields, CurrentDeal, 100)

                    For I = 201 To 220
                        _addField(Batch.Fields, CurrentDeal, I)
                    Next
                    ' Deal progress is written here rather than through _DisplayLoadedDeal. It
                    ' uses the same 3000-character cap on the old text.
                    TextBoxX1.Text = ProgressBarX1.Value.ToString & " of " & _
                    ProgressBarX1.Maximum.ToString & " Deals: " & _
                   CurrentDeal.Name & vbCrLf & Microsoft.VisualBasic.Left(TextBoxX1.Text, 3000)
                End With
            Next
            ' Nothing is sent when there are no deals. After a cancel, the deals collected so far
            ' are still sent.
            If Batch.Items.Count > 0 Then
                Me.Cursor = Cursors.WaitCursor
                ProgressBarX1.Text = "Transmitting " & Batch.Items.Count & " Deals"
                Application.DoEvents()
                Dim Result As Integer
                Try
                    Result = WorkerClient.Items_Put(ListName, Batch.ToString)
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    MessageBoxEx.Show(ex.Message)
                    Exit Sub
                End Try
                Me.Cursor = Cursors.Default
            End If
        End If
        ' A new list is started so the contact request carries no deal items or fields.
        Batch = New cls_WheelhouseItemList
        Me.Cursor = Cursors.Default
        Application.DoEvents()
        If ThePipeline.HasContacts Then
            Dim CurrentContactEntry As System.Collections.DictionaryEntry

            ' Contacts are collected in the same way as deals. The cancel check also runs here,
            ' and stays set if the deal pass was cancelled.
            For Each CurrentContactEntry In ThePipeline.Contacts
                Application.DoEvents()
                If m_cancel Then
                    Me.Close()
                    Exit For
                End If
                ProgressBarX1.Value += 1
                ProgressBarX1.Text = ProgressBarX1.Value.ToString & " of " & ProgressBarX1.Maximum.ToString
                Application.DoEvents()
                CurrentContact = CurrentContactEntry.Value
                Dim _CurrentContact = CurrentContact.Item()
                With _CurrentContact
                    Batch.Items.Add(_CurrentContact, _CurrentContact.IID.ToString)
                    _addField(Batch.Fields, CurrentContact, 122) 'Owner
                    _addField(Batch.Fields, CurrentContact, 123) 'Editdate
                    _addField(Batch.Fields, CurrentContact, 126) 'Createdate
                    _addField(Batch.Fields, CurrentContact, 115)
                    _addField(Batch.Fields, CurrentContact, 2)
                    _addField(Batch.Fields, CurrentContact, 119)
                    _addField(Batch.Fields, CurrentContact, 121)
                    _addField(Batch.Fields, CurrentContact, 101)
                    _addField(Batch.Fields, CurrentContact, 118)
                    _addField(Batch.Fields, CurrentContact, 127)
                    _addField(Batch.Fields, CurrentContact, 129)
                    _addField(Batch.Fields, CurrentContact, 120)
                    _addField(Batch.Fields, CurrentContact, 116)
                    _addField(Batch.Fields, CurrentContact, 114)
                    _addField(Batch.Fields, CurrentContact, 130)
                    _addField(Batch.Fields, CurrentContact, 131)
                    _addField(Batch.Fields, CurrentContact, 132)


                    _addField(Batch.Fields, CurrentContact, 102)
                    _addField(Batch.Fields, CurrentContact, 113)
                    _addField(Batch.Fields, CurrentContact, 3)
                    _addField(Batch.Fields, CurrentContact, 1)
                    _addField(Batch.Fields, CurrentContact, 125)
                    _addField(Batch.Fields, CurrentContact, 124)
                    _addField(Batch.Fields, CurrentContact, 128)
                    _addField(Batch.Fields, CurrentContact, 4)
                    _addField(Batch.Fields, CurrentContact, 107)
                    _addField(Batch.Fields, CurrentContact, 108)
                    _addField(Batch.Fields, CurrentContact, 109)
                    _addField(Batch.Fields, CurrentContact, 112)
                    _addField(Batch.Fields, CurrentContact, 106)
                    _addField(Batch.Fields, CurrentContact, 105)
                    _addField(Batch.Fields, CurrentContact, 111)
                    _addField(Batch.Fields, CurrentContact, 110)
                    _addField(Batch.Fields, CurrentContact, 117)
                    _addField(Batch.Fields, CurrentContact, 100)
                    _addField(Batch.Fields, CurrentContact, 104)
                    _addField(Batch.Fields, CurrentContact, 103)

                    _DisplayLoadedContact(CurrentContact.Name_Sortable, CurrentContact.ID)
                    Application.DoEvents()
                End With
            Next
            ' All contacts collected go up in this one call. The return code is ignored, as it is
            ' for deals.
            If Batch.Items.Count > 0 Then
                Me.Cursor = Cursors.WaitCursor
                ProgressBarX1.Text = "Uploading Contacts"
                Application.DoEvents()
                Dim Result As Integer
                Try
                    Result = WorkerClient.Items_Put(ListName, Batch.ToString)
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    MessageBoxEx.Show(ex.Message)
                    Exit Sub
                End Try
                Me.Cursor = Cursors.Default
            End If
            ' The bar is set to full only when the contact pass ran.
            ProgressBarX1.Value = ProgressBarX1.Maximum
        End If
        Me.Cursor = Cursors.Default
        Me.Close()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Adds one field of an item to a cloud batch: the item's IID, the field index and the value that
    ''' Data(Index) gives. An empty value is left out.
    ''' </summary>
    Private Sub _addField(ByVal TheFields As Collection, ByVal TheContact As cls_Contact, ByVal Index As Integer)
        ' The contact's ID text is parsed into a Guid, so an ID that is not in GUID format throws
        ' a FormatException here.
        _addField(TheFields, New Guid(TheContact.ID), Index, TheContact.Data(Index))
    End Sub

    ''' <summary>
    ''' Deal version of the overload above. It has the same GUID parse of ID and reads the value
    ''' through Data(Index).
    ''' </summary>
    Private Sub _addField(ByVal TheFields As Collection, ByVal TheDeal As cls_Opportunity, ByVal Index As Integer)
        _addField(TheFields, New Guid(TheDeal.ID), Index, TheDeal.Data(Index))
    End Sub

    Private Sub _addField(ByVal TheFields As Collection, ByVal IID As Guid, ByVal Index As Integer, ByVal Value As String)
        ' Nothing and empty strings both end the call, so a field with no value never reaches the
        ' batch.
        If String.IsNullOrEmpty(Value) Then Exit Sub
        ' Each field record carries its index, its value and the owning item's IID. The upload
        ' relies on the IID to attach fields to the right item.
        Dim NewField As New cls_WheelhouseItemList.cls_Field(Index, Value)
        NewField.IID = IID
        TheFields.Add(NewField)
    End Sub

    ''' <summary>
    ''' Only raises the flag. The running loop notices it at its next check, after a DoEvents call.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        m_cancel = True
    End Sub
End Class
End Namespace
