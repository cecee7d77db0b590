' Builds a catalog of label-sheet layouts in the public Definitions collection, with one
' cls_LabelDefinition for each sheet. SetupLabels passes each layout to AddLabel in inches;
' AddLabel converts the lengths to centimeters and derives equal left/right and top/bottom margins
' that center the grid of labels on the sheet. cls_LabelDefinition is a plain record of those
' values, and its dump method writes them to debug output next to their inch equivalents.
Namespace MinoNix
Public Class cls_Labels_Printer

    ''' <summary>
    ''' Filled only by SetupLabels, in call order and without keys, so entries are found by position
    ''' or by checking Index or Name.
    ''' </summary>
    Public Definitions As New Collection
    ''' <summary>
    ''' Creates one definition and appends it to Definitions. Every length is stored in centimeters:
    ''' inch input is multiplied by 2.54, and with IsInches False the values are kept as given. The
    ''' margins assume that each column is followed by one horizontal gap and each row by one
    ''' vertical gap, so a grid larger than the sheet gives negative margins.
    ''' </summary>
    Private Sub AddLabel(ByVal Label As String, ByVal Height As Single, ByVal Width As Single, ByVal PerSheet As Integer, ByVal Description As String, ByVal Rows As Integer, ByVal Columns As Integer, ByVal Index As Integer, ByVal PageWidth As Single, ByVal PageHeight As Single, ByVal Horizontal_Spacing As Single, Optional ByVal VerticalSpacing As Single = 0, Optional ByVal IsInches As Boolean = True)
        Dim o As New cls_LabelDefinition

        o.Name = Label
        o.RowCount = PerSheet
        o.Category = Description
        o.RowCount = Rows
        o.columncount = Columns
        ' UnitIsInch only records how the values were supplied; the stored lengths are in
        ' centimeters either way.
        o.UnitIsInch = IsInches
        o.Index = Index

        If IsInches Then
            o.LabelHeight = Height * 2.54
            o.LabelWidth = Width * 2.54
            o.SheetWidth = PageWidth * 2.54
            o.SheetHeight = PageHeight * 2.54
            o.Horizontal = Horizontal_Spacing * 2.54
            o.Vertical = VerticalSpacing * 2.54
        Else
            o.LabelHeight = Height
            o.LabelWidth = Width
            o.SheetWidth = PageWidth
            o.SheetHeight = PageHeight
            o.Horizontal = Horizontal_Spacing
            o.Vertical = VerticalSpacing
        End If


        ' For the first sheet, in centimeters: page width 8.5 in is 21.59, label width 2.625 in is
        ' 6.6675 and the gap 0.125 in is 0.3175. Three columns take 3 × 6.985 = 20.955, which
        ' leaves 0.635, so Left and Right are 0.3175 each (0.125 in).
        o.Left = (o.SheetWidth - (Columns * (o.LabelWidth + o.Horizontal))) / 2
        o.Right = (o.SheetWidth - (Columns * (o.LabelWidth + o.Horizontal))) / 2
        ' The same rule applies vertically: on that sheet ten rows of 2.54 cm with no gap take
        ' 25.4 of the 27.94 cm, so Top and Bottom are 1.27 cm each.
        o.Top = (o.SheetHeight - (Rows * (o.LabelHeight + o.Vertical))) / 2
        o.Bottom = (o.SheetHeight - (Rows * (o.LabelHeight + o.Vertical))) / 2
        Definitions.Add(o)
    End Sub


    ''' <summary>
    ''' Appends the built-in layouts, and nothing clears Definitions first, so a second call adds
    ''' all nineteen again. The arguments after the category are rows, columns, a running Index from
    ''' 1 to 19, page width, page height and horizontal spacing, all in inches. Vertical spacing
    ''' stays 0, and the first call's page width of 11 - 2.5 equals the 8.5 used by the others.
    ''' </summary>
    Public Sub SetupLabels()
        'below is from this source - http://www.labeltemplate.com/How-to-print-labels-in-Printmaster.html
        'it's all in inches.
        '* L 4 per sheet
        '* L 10 per sheet
        '* L 6 per sheet
        '* Label 20 per sheet
        '* Label 30 per sheet
        '* Label 14 per sheet
        '* Label 80 per sheet
        ' from http://www.averylabels.com/template.asp?cid=10191
        ' defaults in inches

        '* L 30*    1 ?"         2 5/8"           3 9/3     1/8"      0        Address Labels   10  3   .  .  
        '* L 20*    1"           4"               3          1        0        Address Labels   10  2   .  .  
        '* L 14*    1 1/3"       4"             4 1/3     3/16"     0        Address Labels    7  2   .  .  
        '* L 10*    2"           4"               3       0.1719      0        Address Labels    5  2   .  .  
        '* L 6*     3 1/3"       4"             5 1/3      .19        0        Shipping Labels   3  2   .  .  
        '* L 80*      1/2"       1 3/4"           1       0.3        0        Return Address 20  3.5  .  .  
        '* L 30*     0.6"       3.44"             1      0.547    00:00:00      Address Labels   15  2    .  .  
        '*           1 1/4"     2 3/8"            0        0                         .           6   3      .  .  
        '*          1 1/4"      3 3/4"            0        0                         .           6   2      .  .  
        '*                         .              .        .         .     1      To & From Label. 5 2     .  .  
        '* L 6*     3 1/3"        4"             5 1/3     0        0     2      To & From Label. 3 2     .  .  
        '*                         .              .        .         .     3      To & From Label. 5 2     .  .  
        '* L 6*     3 1/3"        4"            5 1/3      0        0     4      To & From        3 2     .  .  
        '*            3/4"       2 1/4"           0        0        0     5      Return Address  10  3     .  .  
        '* L       1 5/8" Nil    4"             4 1/3      Nil      Nil     6      Send & Reply    6  2     .  .  
        'Portrait: 
        'L* 30*     1"          2 3/4"           0      0.125"       0        Address Labels   10  3 
        'L* 20*    1"           4 1/8"           0        0          0     6      Address Labels   10  2 
        'L* 14*    1 1/3"      4 1/8"           0        0          0     7      Address Labels    7  2 
        'L* 12*   1 1/2"        4"             4 1/3   0.1719"       0     8      Shipping Labels   6  2 

        AddLabel("Avery 15160, 18160, 18660, 5160, 5260, 5520, 5960, 8160, 8250, 8460, 8660", 1, 2.625!, 30, "Address Labels", 10, 3, 1, 11 - 2.5, 11, 0.125)
        AddLabel("Avery 5161, 5261, 5961, 8161, 8461", 1, 4.0!, 20, "Address Labels", 10, 2, 2, 8.5, 11, 0.0781)
        AddLabel("Avery 15162, 18162, 18662, 5162, 5262, 5522, 5962, 8162, 8252, 8462, 8662", 1.33, 4.0!, 14, "Address Labels", 7, 2, 3, 8.5, 11, 0.187)
        ' This Category is the plain "Address Labels" text, so it compares equal to the other
        ' entries.
        AddLabel("Avery 15163, 18163, 5163, 5263, 5523, 5963, 5978, 8163, 8253, 8463, 8663, 8763", 2.0!, 4.0!, 10, "Address Labels", 5, 2, 4, 8.5, 11, 0.1719)
        AddLabel("Avery  5164, 5264, 5524, 8164, 8254, 8464", 3.33, 4.0!, 6, "Shipping Labels", 3, 2, 5, 8.5, 11, 0.19)
        ' Four columns of 1.75 in plus 0.3 in gaps take 8.2 of the 8.5 in width, which leaves 0.15
        ' in on each side; twenty rows of 0.5 in leave 0.5 in at the top and at the bottom.
        AddLabel("Avery 15267, 18167, 5167, 5267, 5667, 8167, 8667", 1 / 2, 1.75!, 80, "Return Address Labels", 20, 4, 6, 8.5, 11, 0.3)
        AddLabel("Avery 5366, 5378, 8066, 8366", 0.6!, 3.44, 30, "Address Labels", 15, 2, 7, 8.5, 11, 0.547)
        ' From here on several layouts pass 0 spacing, so their margins come only from the sheet
        ' size minus the labels themselves.
        AddLabel("Avery 6871", 1.25, 2.375, 18, "Address Labels", 6, 3, 8, 8.5, 11, 0)
        AddLabel("Avery 6879, 8769", 1.25, 3.75, 12, "Address Labels", 6, 2, 9, 8.5, 11, 0)
        AddLabel("Avery 5777, 8173", 2.0!, 4.0!, 10, "To & From Label", 5, 2, 10, 8.5, 11, 0)
        AddLabel("Avery 5776, 8174", 3.33, 4.0!, 6, "To & From Label", 3, 2, 11, 8.5, 11, 0)
        AddLabel("Avery 5779", 2.0!, 4.0!, 10, "To & From Label", 5, 2, 12, 8.5, 11, 0)
        AddLabel("Avery 5778", 3.33, 4.0!, 6, "To & From Label", 3, 2, 13, 8.5, 11, 0)
        AddLabel("Avery 6870, 8257, 8760, 8985, 8986, 8987", 0.75, 2.25, 30, "Return Address Labels", 10, 3, 14, 8.5, 11, 0)
        AddLabel("Avery 5735", 1.63, 4.0!, 12, "Send & Reply Labels", 6, 2, 15, 8.5, 11, 0)
        AddLabel("Avery 15660, 5630, 5660", 1.0!, 2.75!, 30, "Address Labels", 10, 3, 16, 8.5, 11, 0.125)
        AddLabel("Avery 5661", 1.0!, 4.13!, 20, "Address Labels", 10, 2, 17, 8.5, 11, 0)
        AddLabel("Avery 15662, 5662", 1.33, 4.13, 14, "Address Labels", 7, 2, 18, 8.5, 11, 0)
        AddLabel("Avery 5197", 1.5, 4, 12, "Shipping Labels", 6, 2, 19, 8.5, 11, 0.1719)


        '*     orientation      Landscape 8.5w, 11l  Portrait 11w, 8.5l
        '* L 30*     1"          2 3/4"           0      0.125"       0        equals 1 3/4" (4.45cm)
        'Address Labels   10  3 
        '* L 20*    1"           4 1/8"           0        0          0        equals 1 3/4" (4.45cm)
        'Address Labels   10  2 
        '* L 14*    1 1/3"      4 1/8"           0        0          0        equals 1 3/4" (4.45cm)
        'Address Labels    7  2 
        '* L 10*   1 1/2"        4"             4 1/3   0.1719"       0        equals 1 3/4" (4.45cm)
        'Shipping Labels   5  2 

        '* L 6*     3 1/3"        4"             5 1/3      .19"       0     
        '* L 80*      1/2"       1 3/4"           1       0.3       00:00:00      Return Address Labels equals 8.5"x11" (21.5cm x 28cmp) 
        '* L 30*     0.6"       3.44"             1      0.547                   
        '* L 15*  1"            2 3/8"           0        0                 4       
        '* L 18*   1"           2 5/8"           0        0                 4        
        '* L 10*    2"                            .        .                 .     
        '             4              2         5.16     .19"               .      
        '* L       2"           4"            4.33        0                 .       
        '* L 6*     3 1/3"        4"            5 1/3      0                 .      
        '* L 30*    3/4"       2 1/4"           0        0                 .     
        '* L       1 5/8" Nil    4"             4 1/3      Nil             3 1/2     
    End Sub

End Class

''' <summary>
''' Record of one label layout, visible only inside the assembly because every field is Friend.
''' AddLabel never sets Active, Caption, Padding or StartNr, so they keep the defaults below.
''' </summary>
Public Class cls_LabelDefinition
    Friend Category As String = ""
    Friend Index As Integer = 1
    Friend Active As Boolean = False
    Friend Bottom As Double = 0
    Friend Caption As String = ""
    ''' <summary>
    ''' The row and column counts are plain numbers and are never converted between units.
    ''' </summary>
    Friend columncount As Integer = 1
    Friend Horizontal As Double = 0
    Friend LabelHeight As Double = 1
    Friend LabelWidth As Double = 2
    Friend Left As Double = 1
    Friend Name As String = ""
    Friend Padding As Double = 0
    Friend Right As Double = 0
    Friend RowCount As Integer = 1
    Friend SheetHeight As Double = 8.5
    Friend SheetWidth As Double = 11
    Friend StartNr As Integer = 0
    Friend Top As Double = 0.5
    Friend UnitIsInch As Boolean = True
    Friend Vertical As Double = 0

    ''' <summary>
    ''' Writes each value to the debug output next to that value times 0.393700787 (1/2.54), which
    ''' turns centimeters into inches, formatted to two decimals; for example, a Top of 1.27 is
    ''' shown beside its inch value of 0.5.
    ''' </summary>
    Friend Sub dump()
        With Me
            Debug.WriteLine("name is " & vbTab & Me.Name)
            Debug.WriteLine("Bottom" & vbTab & Me.Bottom.ToString & vbTab & Format(Me.Bottom * 0.393700787, "##.#0"))
            Debug.WriteLine("Top" & vbTab & Me.Top.ToString & vbTab & Format(Me.Top * 0.393700787, "##.#0"))
            Debug.WriteLine("Left" & vbTab & Me.Left.ToString & vbTab & Format(Me.Left * 0.393700787, "##.#0"))
            Debug.WriteLine("Right" & vbTab & Me.Right.ToString & vbTab & Format(Me.Right * 0.393700787, "##.#0"))
            Debug.WriteLine("Height" & vbTab & Me.SheetHeight.ToString & vbTab & Format(Me.SheetHeight * 0.393700787, "##.#0"))
            Debug.WriteLine("Width" & vbTab & Me.SheetWidth.ToString & vbTab & Format(Me.SheetWidth * 0.393700787, "##.#0"))
            Debug.WriteLine("Rows" & vbTab & Me.RowCount.ToString & vbTab & Format(Me.RowCount * 0.393700787, "##.#0"))
            Debug.WriteLine("Columns" & vbTab & Me.columncount.ToString & vbTab & Format(Me.columncount * 0.393700787, "##.#0"))
            Debug.WriteLine("LWidth" & vbTab & Me.LabelWidth.ToString & vbTab & Format(Me.LabelWidth * 0.393700787, "##.#0"))
            Debug.WriteLine("LHeight" & vbTab & Me.LabelHeight.ToString & vbTab & Format(Me.LabelHeight * 0.393700787, "##.#0"))
            Debug.WriteLine("SHorz" & vbTab & Me.Horizontal.ToString & vbTab & Format(Me.Horizontal * 0.393700787, "##.#0"))
            Debug.WriteLine("SVert" & vbTab & Me.Vertical.ToString & vbTab & Format(Me.Vertical * 0.393700787, "##.#0"))
        End With
    End Sub
End Class
End Namespace
