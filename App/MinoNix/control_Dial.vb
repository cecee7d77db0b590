' Implements a user control that edits one numeric field with a knob and echoes the value in a
' progress bar and a label caption. The settings pass in and out as a cls_FieldProperty. Setting
' Type picks one of three styles: a 0–100 percent style whose values round to steps of 5, a 0–5
' rating style, or a blank style that hides both controls. Knob movement runs through
' ValueChanged, which refreshes the caption and bar and raises Changed with Index and the value.
' Clicking the caption or entering the knob raises Selected. Type must be set before DefaultValue,
' because the knob range chosen by Type clamps the value.
Imports DevComponents
Imports DevComponents.Instrumentation
Namespace MinoNix
Public Class control_Dial
    Private m_prop_Index As Integer
    Private m_prop_Label As String
    Private m_prop_DefaultValue As Integer
    Private m_prop_Type As cls_FieldProperty.TypeOfField = Nothing
    Private m_prop_Validation As cls_FieldProperty.ValidationMethod = Nothing
    Private m_prop_Items As New ArrayList
    Private m_prop_Weight As Integer
    Private m_prop_VisibleAsColumn As Boolean
    Private m_prop_IsDeal As Boolean
    Private m_prop_ErrorChecking As Boolean
    Private m_prop_EditName As Boolean
    Private m_prop_EditType As Boolean
    Private m_prop_EditValidation As Boolean
    Private m_prop_EditList As Boolean
    Private m_prop_EditDefaultValue As Boolean


    ''' <summary>
    ''' The getter builds a new cls_FieldProperty on each call, passing an empty string for one
    ''' argument and the default as text. The setter applies Type first so that the knob range is in
    ''' place before DefaultValue is clamped to it. Validation is not read from value; it comes from
    ''' the style that Type applies.
    ''' </summary>
    Public Property FieldProperties() As cls_FieldProperty
        Get
            Dim _fp As New cls_FieldProperty(m_prop_Index, m_prop_IsDeal, m_prop_VisibleAsColumn, m_prop_Weight, m_prop_Label, m_prop_Type, m_prop_Validation, "", DefaultValue)
            _fp.EditDefault = m_prop_EditDefaultValue
            _fp.EditList = m_prop_EditList
            _fp.EditName = m_prop_EditName
            _fp.EditType = m_prop_EditType
            _fp.EditValidation = m_prop_EditValidation
            Return _fp
        End Get
        Set(ByVal value As cls_FieldProperty)
            Me.Type = value.Type
            Me.Index = value.Index
            Me.Label = value.Label
            Me.DefaultValue = value.DefaultValue
            Me.m_prop_VisibleAsColumn = value.VisibleAsColumn
            Me.m_prop_Weight = value.Weight
            Me.m_prop_IsDeal = value.IsDeal
            Me.m_prop_EditDefaultValue = value.EditDefault
            Me.m_prop_EditList = value.EditList
            Me.m_prop_EditName = value.EditName
            Me.m_prop_EditType = value.EditType
            Me.m_prop_EditValidation = value.EditValidation
        End Set
    End Property

    Public Property Index() As Integer
        Get
            Return m_prop_Index
        End Get
        Set(ByVal value As Integer)
            m_prop_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Values of 3 or more round up to the next multiple of 5, and smaller values drop their
    ''' remainder. For example, 42 has remainder 2 and becomes 45, 45 stays 45, 2.5 becomes 0, and
    ''' 101 becomes 105 and is then capped at 100.
    ''' </summary>
    Public Function _RoundTo5(ByVal Value As Decimal) As Decimal
        Dim _r As Decimal = Value
        If _r >= 3 Then
            Dim _m_rem As Decimal = _r Mod 5
            If _m_rem <> 0 Then
                _r = _r + (5 - _m_rem)
            End If
        Else
            _r = _r - (_r Mod 5)
        End If
        If _r > 100.0 Then
            _r = 100
        End If
        Return _r
    End Function

    Public Property Label() As String
        Get
            Return m_prop_Label
        End Get
        Set(ByVal value As String)
            m_prop_Label = value
            ' The caption shows the label followed by the current value. For a percent knob at 42
            ' it reads "Label - 45%". The blank style leaves the caption as it was.
            Select Case m_prop_Type
                Case cls_FieldProperty.TypeOfField.SliderPercent
                    panLabelContainer.Text = m_prop_Label & " - " & FormatPercent(Me._RoundTo5(KnobControl1.Value) / 100, 0)
                Case cls_FieldProperty.TypeOfField.SliderRating
                    panLabelContainer.Text = m_prop_Label & " - " & CInt(Me.KnobControl1.Value).ToString
            End Select
        End Set
    End Property

    Public Property DefaultValue() As String
        Get
            Return m_prop_DefaultValue.ToString
        End Get
        Set(ByVal value As String)
            ' Input is passed through common.g.Digits. When the result is not numeric, both the
            ' default and the knob fall back to 0.
            Dim _val As String = common.g.Digits(value)
            If IsNumeric(_val) Then
                m_prop_DefaultValue = CType(_val, Integer)
                Me.Value = CType(_val, Integer)
            Else
                m_prop_DefaultValue = 0
                Me.Value = 0
            End If
            ' The bar is filled from the Value getter, so a percent bar shows the rounded figure
            ' read back from the knob.
            ProgressBarX1.Value = Me.Value
        End Set
    End Property

    Public Property Weight() As Integer
        Get
            Return m_prop_Weight
        End Get
        Set(ByVal value As Integer)
            m_prop_Weight = value
        End Set
    End Property
    Public Property IsColumn() As Boolean
        Get
            Return m_prop_VisibleAsColumn
        End Get
        Set(ByVal value As Boolean)
            m_prop_VisibleAsColumn = value
        End Set
    End Property
    ''' <summary>
    ''' A percent knob reports the rounded multiple of 5, so an internal 44.99 reads back as 45.
    ''' </summary>
    Public Property Value() As Integer
        Get
            If Type = cls_FieldProperty.TypeOfField.SliderPercent Then
                Return CType(Me._RoundTo5(KnobControl1.Value), Integer)
            Else
                Return CType(KnobControl1.Value, Integer)
            End If

        End Get
        Set(ByVal value As Integer)
            ' The clamp uses the knob's current range, so the same input gives different results
            ' under the rating style (0–5) and the percent style (0–100).
            If value > KnobControl1.MaxValue Then
                value = KnobControl1.MaxValue
            End If
            If value < KnobControl1.MinValue Then
                value = KnobControl1.MinValue
            End If
            ' Values above 0.1 are stored 0.01 lower, so 45 is stored as 44.99. Reading it back
            ' restores 45: the percent getter rounds it up, and for ratings the Integer conversion
            ' turns 2.99 into 3.
            KnobControl1.Value = CDec(value) - IIf(value > 0.1, 0.01, 0)

        End Set
    End Property

    Public Property Type() As cls_FieldProperty.TypeOfField
        Get
            Return m_prop_Type
        End Get
        Set(ByVal value As cls_FieldProperty.TypeOfField)
            ' The field is stored before the style runs, so the Label call inside _SetStyleBlank
            ' sees the new type and skips updating the caption.
            m_prop_Type = value
            Select Case value
                Case cls_FieldProperty.TypeOfField.SliderPercent
                    _SetStyleProgress()
                Case cls_FieldProperty.TypeOfField.SliderRating
                    _SetStyleRating()
                Case Else
                    _SetStyleBlank()
            End Select
        End Set
    End Property


    Public Property IsDeal() As Boolean
        Get
            Return m_prop_IsDeal
        End Get
        Set(ByVal value As Boolean)
            m_prop_IsDeal = value
        End Set
    End Property
    ''' <summary>
    ''' This is the inverse view of the same field as IsDeal; setting either one changes both.
    ''' </summary>
    Public Property IsContact() As Boolean
        Get
            Return (Not m_prop_IsDeal)
        End Get
        Set(ByVal value As Boolean)
            m_prop_IsDeal = (Not value)
        End Set
    End Property
    Private Sub _SetStyleBlank()
        Me.KnobControl1.Enabled = False
        Me.KnobControl1.Visible = False
        Me.ProgressBarX1.Enabled = False
        Me.ProgressBarX1.Visible = False
        ' This clears the stored label text. Because the type is blank at this point, the caption
        ' itself is not rewritten.
        Label = ""
    End Sub
    Private Sub _SetStyleRating()
        Me.KnobControl1.Enabled = True
        Me.KnobControl1.Visible = True
        Me.ProgressBarX1.Enabled = True
        Me.ProgressBarX1.Visible = True
        ' The rating style forces integer validation, while the blank style leaves the previous
        ' validation unchanged.
        m_prop_Validation = cls_FieldProperty.ValidationMethod.IntegerType
        With Me.KnobControl1
            .MinValue = 0
            .MaxValue = 5
            .MajorTickAmount = 1
            .MinorTickAmount = 0
            ' The bar copies the knob's range so that both controls fill in proportion.
            Me.ProgressBarX1.Maximum = .MaxValue
            Me.ProgressBarX1.Minimum = .MinValue
        End With
    End Sub
    Private Sub _SetStyleProgress()
        Me.KnobControl1.Enabled = True
        Me.KnobControl1.Visible = True
        Me.ProgressBarX1.Enabled = True
        Me.ProgressBarX1.Visible = True
        m_prop_Validation = cls_FieldProperty.ValidationMethod.PercentageType
        With Me.KnobControl1
            .MinValue = 0
            .MaxValue = 100
            .MajorTickAmount = 10
            .MinorTickAmount = 5
            Me.ProgressBarX1.Maximum = .MaxValue
            Me.ProgressBarX1.Minimum = .MinValue
        End With
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Index = -1
        ' Label and DefaultValue run while m_prop_Type still holds its default value, so the zero
        ' is clamped against the designer's knob range. Type then applies the 0–100 percent style.
        Label = "Label"
        DefaultValue = 0
        Type = cls_FieldProperty.TypeOfField.SliderPercent
        ' This sets the same validation that _SetStyleProgress has just applied.
        m_prop_Validation = cls_FieldProperty.ValidationMethod.PercentageType
        m_prop_Weight = 0
        m_prop_VisibleAsColumn = True
        m_prop_IsDeal = False
        m_prop_ErrorChecking = True
        m_prop_IsDeal = False
        m_prop_EditDefaultValue = False
        m_prop_EditList = False
        m_prop_EditName = False
        m_prop_EditType = False
        m_prop_EditValidation = False
    End Sub

    ''' <summary>
    ''' Both this handler and the caption's MouseDown raise Selected with the control itself as
    ''' sender.
    ''' </summary>
    Private Sub KnobControl1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles KnobControl1.Enter
        RaiseEvent Selected(Me)
    End Sub

    Public Event Changed(ByVal Index As Integer, ByVal Value As Integer)
    Public Event Selected(ByVal Sender As Object)

    ''' <summary>
    ''' Reassigning Label re-renders the caption with the new value. Percent knobs report the value
    ''' rounded to 5, and rating knobs report the knob value directly. Either way the value becomes
    ''' an Integer through the Changed signature.
    ''' </summary>
    Private Sub ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KnobControl1.ValueChanged
        Label = m_prop_Label
        If m_prop_Type = cls_FieldProperty.TypeOfField.SliderPercent Then
            Dim _v As Decimal = _RoundTo5(KnobControl1.Value)
            ProgressBarX1.Value = _v
            RaiseEvent Changed(Me.Index, _v)
        Else
            ProgressBarX1.Value = KnobControl1.Value
            RaiseEvent Changed(Me.Index, KnobControl1.Value)
        End If

    End Sub

    Private Sub PanelExLabelContainer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panLabelContainer.MouseDown
        RaiseEvent Selected(Me)
    End Sub

    ''' <summary>
    ''' On load, the knob face gradient takes the two back colours of the panel behind it.
    ''' </summary>
    Private Sub control_Knob_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        KnobControl1.KnobColor.KnobFaceColor.Start = PanelEx_Controls.Style.BackColor1.Color
        KnobControl1.KnobColor.KnobFaceColor.End = PanelEx_Controls.Style.BackColor2.Color
    End Sub
End Class
End Namespace
