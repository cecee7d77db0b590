Namespace MinoNix
''' <summary>
''' The deal radar on the main window's Home page: the pipeline's deals counted by category, drawn as a
''' radar with one spoke for each value of the category picked in its box. All sorts the deals into
''' open, won and lost. The control's Text gives the counts.
''' </summary>
Public Class control_Deal_Radar
    Inherits System.Windows.Forms.UserControl

    Public Enum ComboBox_Value
        All = 0
        Status = 1
        Product = 2
        Rating = 3
    End Enum

    Private WithEvents cbo_Category As New ComboBox
    Private m_Pipeline As cls_Pipeline
    Private m_Category As ComboBox_Value = ComboBox_Value.All
    Private m_Counts As New SortedList

    Public Property Current_View As interface_Item_Control.ViewState = interface_Item_Control.ViewState.Today
    Public Property Current_View_String As String

    Public Property Category() As ComboBox_Value
        Get
            Return m_Category
        End Get
        Set(ByVal value As ComboBox_Value)
            m_Category = value
            cbo_Category.SelectedIndex = CInt(value)
            Display_Items()
        End Set
    End Property

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        cbo_Category.DropDownStyle = ComboBoxStyle.DropDownList
        cbo_Category.Dock = DockStyle.Top
        cbo_Category.Items.AddRange([Enum].GetNames(GetType(ComboBox_Value)))
        cbo_Category.SelectedIndex = 0
        Controls.Add(cbo_Category)
    End Sub

    Private Sub cbo_Category_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_Category.SelectedIndexChanged
        If cbo_Category.SelectedIndex <> CInt(m_Category) Then Category = CType(cbo_Category.SelectedIndex, ComboBox_Value)
    End Sub

    Public Sub PipelineLoad(ByVal ThePipeline As cls_Pipeline)
        m_Pipeline = ThePipeline
        Display_Items()
    End Sub

    Public Sub PipelineClose()
        m_Pipeline = Nothing
        Display_Items()
    End Sub

    ''' <summary>
    ''' Counts the pipeline's deals by the category again and redraws.
    ''' </summary>
    Public Sub Display_Items()
        m_Counts.Clear()
        If m_Pipeline IsNot Nothing Then
            For Each Entry As DictionaryEntry In m_Pipeline.Opportunities
                Dim Deal As cls_Opportunity = CType(Entry.Value, cls_Opportunity)
                Dim Value As String
                Select Case m_Category
                    Case ComboBox_Value.Status
                        Value = Deal.Data(cls_ItemList.cls_Field.Properties_Deal.Conclusion)
                    Case ComboBox_Value.Product
                        Value = Deal.Product
                    Case ComboBox_Value.Rating
                        Value = Deal.RatingDescription
                    Case Else
                        Value = "Open"
                        If Deal.IsClosed_And_Won Then Value = "Won"
                        If Deal.IsClosed_And_Lost Then Value = "Lost"
                End Select
                If String.IsNullOrEmpty(Value) Then Value = "(none)"
                m_Counts(Value) = CInt(If(m_Counts(Value), 0)) + 1
            Next
        End If
        Dim Summary As New List(Of String)
        For i As Integer = 0 To m_Counts.Count - 1
            Summary.Add(m_Counts.GetKey(i).ToString & ": " & m_Counts.GetByIndex(i).ToString)
        Next
        Text = String.Join(", ", Summary)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Dim Top As Integer = cbo_Category.Height
        Dim Radius As Single = CSng(Math.Min(Width, Height - Top) / 2 - Font.Height - 4)
        If m_Counts.Count = 0 OrElse Radius < 10 Then Return
        Dim Centre As New PointF(CSng(Width / 2), CSng(Top + (Height - Top) / 2))
        Dim Biggest As Integer = 1
        For i As Integer = 0 To m_Counts.Count - 1
            Biggest = Math.Max(Biggest, CInt(m_Counts.GetByIndex(i)))
        Next
        Dim Points(m_Counts.Count - 1) As PointF
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        For i As Integer = 0 To m_Counts.Count - 1
            Dim Angle As Double = 2 * Math.PI * i / m_Counts.Count - Math.PI / 2
            Dim Spoke As New PointF(CSng(Centre.X + Radius * Math.Cos(Angle)), CSng(Centre.Y + Radius * Math.Sin(Angle)))
            e.Graphics.DrawLine(Pens.Silver, Centre, Spoke)
            Dim Share As Single = CSng(CInt(m_Counts.GetByIndex(i)) / Biggest)
            Points(i) = New PointF(Centre.X + (Spoke.X - Centre.X) * Share, Centre.Y + (Spoke.Y - Centre.Y) * Share)
            e.Graphics.DrawString(m_Counts.GetKey(i).ToString, Font, Brushes.Black, Spoke)
        Next
        If Points.Length >= 3 Then
            Using Fill As New SolidBrush(Color.FromArgb(110, Color.SteelBlue))
                e.Graphics.FillPolygon(Fill, Points)
            End Using
            e.Graphics.DrawPolygon(Pens.SteelBlue, Points)
        Else
            For Each Point As PointF In Points
                Using Line As New Pen(Color.SteelBlue, 3)
                    e.Graphics.DrawLine(Line, Centre, Point)
                End Using
            Next
        End If
    End Sub

End Class
End Namespace
