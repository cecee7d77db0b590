' A dialog for choosing a preset label-sheet layout and fine-tuning it, writing every change
' straight into the editor's current memo label definition. Preset buttons and Load fetch a
' cls_LabelDefinition from m_LabelPrinter. _ShowLabelInForm copies it into
' Editor.CurrMemo.LabelDef, then _Show_EditorLabelDef_Info mirrors LabelDef back into the up-down
' controls and reformats. Each up-down handler writes its value into LabelDef, reformats, and
' redisplays under the title "Custom". IgnoreInterrupts stops the handlers from writing back while
' the controls are being refilled.
Imports DevComponents.DotNetBar

Namespace MinoNix
Public Class form_Word_LabelManager


    ''' <summary>
    ''' Copies every field of the preset into the live LabelDef, narrowing measurements to Single,
    ''' then refreshes the controls from LabelDef instead of from the preset.
    ''' </summary>
    Private Sub _ShowLabelInForm(ByVal Label As cls_LabelDefinition)


        With Me.Editor.CurrMemo.LabelDef
            .SheetHeight = CSng(Label.SheetHeight)
            .SheetWidth = CSng(Label.SheetWidth)

            .Top = CSng(Label.Top)
            .Left = CSng(Label.Left)
            .Right = CSng(Label.Right)
            .Bottom = CSng(Label.Bottom)

            .RowCount = Label.RowCount
            .ColumnCount = Label.columncount

            .Horizontal = CSng(Label.Horizontal)
            .Vertical = CSng(Label.Vertical)

            .LabelHeight = CSng(Label.LabelHeight)
            .LabelWidth = CSng(Label.LabelWidth)

            .Caption = Label.Caption
            .Name = Label.Name

            .StartNr = Label.StartNr
        End With

        ' The preset's Name becomes the window title suffix.
        _Show_EditorLabelDef_Info(Label.Name)
    End Sub

    ''' <summary>
    ''' Rebuilds the whole panel from LabelDef after a preset is picked and after every single edit,
    ''' so all controls stay consistent with what the editor holds.
    ''' </summary>
    Private Sub _Show_EditorLabelDef_Info(ByVal Title As String)

        Me.Text = "L a b e l   M a n a g e r - " & Title
        With Me.Editor.CurrMemo.LabelDef

            ' Setting Amount below raises AmountChanged; with this flag set, those handlers exit
            ' at once instead of writing back and recursing into this method.
            Me.IgnoreInterrupts = True

            ' Label pitch and label size are shown as stored, with no unit conversion.
            Me.ControlUpDown_Label_Horz.Amount = .Horizontal
            Me.ControlUpDown_Label_Vertz.Amount = .Vertical

            Me.ControlUpDown_LabelWidth.Amount = .LabelWidth
            Me.ControlUpDown_LabelHeight.Amount = .LabelHeight

            ' Sheet size and margins are held in centimetres and divided by 2.54 for inch display,
            ' e.g. a 21 cm width shows as about 8.27.
            Me.ControlUpDown_SheetWidth.Amount = CType(IIf(common.g.Settings.Word_DisplayIsInches, .SheetWidth * 0.393700787, .SheetWidth), Single)
            Me.ControlUpDown_SheetHeight.Amount = CType(IIf(common.g.Settings.Word_DisplayIsInches, .SheetHeight * 0.393700787, .SheetHeight), Single)

            Me.ControlUpDown_SheetBottomMargin.Amount = CType(IIf(common.g.Settings.Word_DisplayIsInches, .Bottom * 0.393700787, .Bottom), Single)
            Me.ControlUpDown_SheetTopMargin.Amount = CType(IIf(common.g.Settings.Word_DisplayIsInches, .Top * 0.393700787, .Top), Single)
            Me.ControlUpDown_SheetLeftMargin.Amount = CType(IIf(common.g.Settings.Word_DisplayIsInches, .Left * 0.393700787, .Left), Single)
            Me.ControlUpDown_SheetRightMargin.Amount = CType(IIf(common.g.Settings.Word_DisplayIsInches, .Right * 0.393700787, .Right), Single)


            Me.ControlUpDown_Rows.Amount = .RowCount
            Me.ControlUpDown_Columns.Amount = .ColumnCount
            Me.ControlUpDown_FirstLabel.Amount = .StartNr

            ' Reformats while the flag is still set, so the editor redraws the new layout before
            ' handlers are re-enabled.
            Me.Editor.CurrMemo.ReformatAll(True, True)

            Me.IgnoreInterrupts = False
        End With
    End Sub

    ''' <summary>
    ''' Must be assigned by the caller before the form loads, because Load and every handler
    ''' dereference it.
    ''' </summary>
    Friend Editor As WPDynamic.WPDLLInt
    ''' <summary>
    ''' Source of the preset layouts; SetupLabels must run before Definitions is read.
    ''' </summary>
    Private m_LabelPrinter As New cls_Labels_Printer
    ''' <summary>
    ''' True only while _Show_EditorLabelDef_Info fills the controls.
    ''' </summary>
    Private IgnoreInterrupts As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Edits were already applied to LabelDef as they were made; closing here does not roll them
    ''' back.
    ''' </summary>
    Private Sub rbtn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Cancel.Click
        Me.Close()
    End Sub
    Private Sub rbtn_Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Continue.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' One handler serves all nineteen preset buttons; each button's Tag holds the key of its
    ''' definition in m_LabelPrinter.Definitions.
    ''' </summary>
    Private Sub B1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click, B11.Click, B12.Click, B13.Click, B14.Click, B15.Click, B16.Click, B17.Click, B18.Click, B19.Click, B2.Click, B3.Click, B4.Click, B5.Click, B6.Click, B7.Click, B8.Click, B9.Click, B10.Click
        Dim ButtonTag As Integer = CType(CType(sender, ButtonItem).Tag, Integer)

        Dim Label As New cls_LabelDefinition
        Label = CType(m_LabelPrinter.Definitions.Item(ButtonTag), cls_LabelDefinition)
        _ShowLabelInForm(Label)
    End Sub

    ''' <summary>
    ''' Sets the unit caption and LabelDef.UnitIsInch from the user setting, loads the presets and
    ''' shows the first one.
    ''' </summary>
    Private Sub form_Word_LabelManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        If common.g.Settings.Word_DisplayIsInches Then
            LabelItem_Inches_or_Cm.Text = "Inches"
            ' A failure while setting the unit flag is swallowed, so the form still opens.
            Try
                Me.Editor.CurrMemo.LabelDef.UnitIsInch = True
            Catch
            End Try
        Else
            LabelItem_Inches_or_Cm.Text = "Cm"
            Try
                Me.Editor.CurrMemo.LabelDef.UnitIsInch = False
            Catch
            End Try
        End If

        Me.m_LabelPrinter.SetupLabels()
        ' Item 1 is the layout shown when the dialog opens.
        _ShowLabelInForm(CType(Me.m_LabelPrinter.Definitions.Item(1), cls_LabelDefinition))

    End Sub

    ''' <summary>
    ''' Every up-down handler follows this pattern: skip during a refill, store the value, reformat,
    ''' then redisplay. Any exception is swallowed, so a rejected value leaves the earlier state in
    ''' place.
    ''' </summary>
    Private Sub ControlUpDown_Label_Vertz_AmountChanged(ByVal value As Single) Handles ControlUpDown_Label_Vertz.AmountChanged
        If Me.IgnoreInterrupts Then Exit Sub
        Try
            Me.Editor.CurrMemo.LabelDef.Vertical = value
            Editor.CurrMemo.ReformatAll(True, True)
            ' Retitled "Custom" because the layout no longer matches the chosen preset.
            _Show_EditorLabelDef_Info("Custom")
        Catch
        End Try
    End Sub

    Private Sub ControlUpDown_Label_Horz_AmountChanged(ByVal value As Single) Handles ControlUpDown_Label_Horz.AmountChanged
        If Me.IgnoreInterrupts Then Exit Sub
        Try
            Me.Editor.CurrMemo.LabelDef.Horizontal = value
            Editor.CurrMemo.ReformatAll(True, True)
            _Show_EditorLabelDef_Info("Custom")
        Catch
        End Try
    End Sub

    Private Sub ControlUpDown_FirstLabel_AmountChanged(ByVal value As Single) Handles ControlUpDown_FirstLabel.AmountChanged
        If Me.IgnoreInterrupts Then Exit Sub
        Try
            ' CInt rounds the Single to the nearest integer, with halves going to the even
            ' neighbour, so 2.5 gives 2 and 3.5 gives 4.
            Me.Editor.CurrMemo.LabelDef.StartNr = CInt(value)
            Editor.CurrMemo.ReformatAll(True, True)
            _Show_EditorLabelDef_Info("Custom")
        Catch
        End Try
    End Sub

    Private Sub ControlUpDown_Rows_AmountChanged(ByVal value As Single) Handles ControlUpDown_Rows.AmountChanged
        If Me.IgnoreInterrupts Then Exit Sub
        Try
            ' Row and column counts are plain counts and need no unit conversion.
            Me.Editor.CurrMemo.LabelDef.RowCount = CInt(value)
            Editor.CurrMemo.ReformatAll(True, True)
            _Show_EditorLabelDef_Info("Custom")
        Catch
        End Try
    End Sub

    Private Sub ControlUpDown_Columns_AmountChanged(ByVal value As Single) Handles ControlUpDown_Columns.AmountChanged
        If Me.IgnoreInterrupts Then Exit Sub
        Try
            Me.Editor.CurrMemo.LabelDef.ColumnCount = CInt(value)
            Editor.CurrMemo.ReformatAll(True, True)
            _Show_EditorLabelDef_Info("Custom")
        Catch
        End Try
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Pressing Enter commits the caption text.
        If CStr(e.KeyChar) = ControlChars.Cr Then Me.Editor.CurrMemo.LabelDef.Caption = Me.TextBox1.Text
    End Sub
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' Leaving the box commits only non-empty text, so clearing the box keeps the previous
        ' caption.
        If Me.TextBox1.TextLength > 0 Then Me.Editor.CurrMemo.LabelDef.Caption = Me.TextBox1.Text
    End Sub

    Private Sub ControlUpDown_SheetBottomMargin_AmountChanged(ByVal value As Single) Handles ControlUpDown_SheetBottomMargin.AmountChanged
        If Me.IgnoreInterrupts Then Exit Sub
        Try
            ' The control shows the active display unit, but LabelDef stores centimetres, so inch
            ' input is multiplied by 2.54. For example, 0.5 inch is stored as 1.27.
            Dim cm_Value As Single = CType(IIf(common.g.Settings.Word_DisplayIsInches, value * 2.54, value), Single)

            Me.Editor.CurrMemo.LabelDef.Bottom = cm_Value
            Editor.CurrMemo.ReformatAll(True, True)
            _Show_EditorLabelDef_Info("Custom")
        Catch
        End Try
    End Sub

    Private Sub ControlUpDown_SheetTopMargin_AmountChanged(ByVal value As Single) Handles ControlUpDown_SheetTopMargin.AmountChanged
        If Me.IgnoreInterrupts Then Exit Sub
        Try
            ' Same inch-to-centimetre conversion as the bottom margin.
            Dim cm_Value As Single = CType(IIf(common.g.Settings.Word_DisplayIsInches, value * 2.54, value), Single)

            Me.Editor.CurrMemo.LabelDef.Top = cm_Value
            Editor.CurrMemo.ReformatAll(True, True)
            _Show_EditorLabelDef_Info("Custom")
        Catch
        End Try
    End Sub

    Private Sub ControlUpDown_SheetLeftMargin_AmountChanged(ByVal value As Single) Handles ControlUpDown_SheetLeftMargin.AmountChanged
        If Me.IgnoreInterrupts Then Exit Sub
        Try
            Dim cm_Value As Single = CType(IIf(common.g.Settings.Word_DisplayIsInches, value * 2.54, value), Single)

            Me.Editor.CurrMemo.LabelDef.Left = cm_Value
            Editor.CurrMemo.ReformatAll(True, True)
            _Show_EditorLabelDef_Info("Custom")
        Catch
        End Try
    End Sub

    Private Sub ControlUpDown_SheetRightMargin_AmountChanged(ByVal value As Single) Handles ControlUpDown_SheetRightMargin.AmountChanged
        If Me.IgnoreInterrupts Then Exit Sub
        Try
            Dim cm_Value As Single = CType(IIf(common.g.Settings.Word_DisplayIsInches, value * 2.54, value), Single)

            Me.Editor.CurrMemo.LabelDef.Right = cm_Value
            Editor.CurrMemo.ReformatAll(True, True)
            _Show_EditorLabelDef_Info("Custom")
        Catch
        End Try
    End Sub

    Private Sub ControlUpDown_SheetHeight_AmountChanged(ByVal value As Single) Handles ControlUpDown_SheetHeight.AmountChanged
        If Me.IgnoreInterrupts Then Exit Sub
        Try
            ' Same conversion; the redisplay then divides by 2.54 again, so the control shows the
            ' value just entered.
            Dim cm_Value As Single = CType(IIf(common.g.Settings.Word_DisplayIsInches, value * 2.54, value), Single)

            Me.Editor.CurrMemo.LabelDef.SheetHeight = cm_Value
            Editor.CurrMemo.ReformatAll(True, True)
            _Show_EditorLabelDef_Info("Custom")
        Catch
        End Try
    End Sub

    Private Sub ControlUpDown_SheetWidth_AmountChanged(ByVal value As Single) Handles ControlUpDown_SheetWidth.AmountChanged
        If Me.IgnoreInterrupts Then Exit Sub
        Try
            ' Same conversion done inline: in inch mode, an entry of 8.5 is stored as 21.59 cm.
            Me.Editor.CurrMemo.LabelDef.SheetWidth = CType(IIf(common.g.Settings.Word_DisplayIsInches, value * 2.54, value), Single)
            Editor.CurrMemo.ReformatAll(True, True)
            _Show_EditorLabelDef_Info("Custom")
        Catch
        End Try
    End Sub
End Class
End Namespace
