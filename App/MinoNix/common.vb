Namespace MinoNix
Public Module common
    ' A place for shared resources among all classes named 'g'.
    Public g As New cls_Shared

    Public Current_Pipeline As New cls_Pipeline
    Public Clipboard_Pipeline As New cls_Pipeline

    ' Used as a container for all the appointments for one contact.
    Public Current_Appointments As New Collection
    ' a place to store what is needed for cloud-based functions
    Public CloudDealList As New cls_WheelhouseItemList
    Public CloudContactList As New cls_WheelhouseItemList
    'Current_Campaign will be set when user selects the ApplicationControl to use.
    Public Current_Campaign As New cls_Campaign
    'A local store for all email subject information. From Pulse routines
    Public EmailCache As New ArrayList

    Public Sub Alert(HostControl As System.Windows.Forms.Control, Caption As String, Message As String)
        ' Displays the standard Pulse-style alert
        AlertBallon = New AlertCustom(Caption, Message)
        AlertBallon.BackColor = Color.Black
        AlertBallon.BackColor2 = Color.Black
        AlertBallon.ForeColor = Color.White
        Dim WorkingArea As System.Drawing.Rectangle = Screen.GetWorkingArea(HostControl)
        ' The balloon is placed at the bottom right of the working area of the screen holding
        ' HostControl, so its Width and Height must be final before this line.
        AlertBallon.Location = New System.Drawing.Point(WorkingArea.Right - AlertBallon.Width, WorkingArea.Bottom - AlertBallon.Height)
        AlertBallon.AutoClose = True
        AlertBallon.AutoCloseTimeOut = 10
        AlertBallon.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.BottomToTop
        AlertBallon.AlertAnimationDuration = 300
        AlertBallon.Show(False)
    End Sub

    Public AlertBallon As DevComponents.DotNetBar.Balloon
    Public Class DateAndString
        ' For internal storage data dictionary has it in string format.  This is necessary for XML support
        Shared Function Date2String(ByVal DateObject As Date, Optional Sortable As Boolean = False) As String
            Date2String = ""
            If IsNothing(DateObject) Then
                Exit Function
            Else
                If IsNotNewDate(DateObject) Then
                    ' Sortable format includes date and time but uses zulu (standard) time in its format
                    '  The little 'u' (smallu) selects that format.
                    If Sortable Then
                        ' The "u" pattern writes yyyy-MM-dd HH:mm:ss followed by Z. It does not
                        ' convert to UTC; the value is formatted as stored and the Z is only
                        ' appended.
                        Date2String = DateObject.ToString("u")
                    Else
                        Date2String = DateObject.ToString   ' Don't use zulu format, don't need sortable format
                    End If
                End If
            End If
        End Function

        ''' <summary>
        ''' Accepts a StandardDateFormat for the time zone flavor of the string
        ''' </summary>
        ''' <param name="DateObject"></param>
        ''' <param name="StandardDateFormat"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Shared Function Date2String(ByVal DateObject As Date, ByVal StandardDateFormat As String) As String
            ' Passing "u" here gives the same text as the Sortable overload.
            Date2String = ""
            ' For Time Zone support 7 Mar 2015
            If IsNothing(DateObject) Then
                Exit Function
            Else
                If IsNotNewDate(DateObject) Then
                    Date2String = DateObject.ToString(StandardDateFormat)
                End If
            End If
        End Function

        Shared Function String2Date(ByVal DateString As String) As Date
            ' Blank or unparseable text returns Nothing, the year-1 Date that IsNotNewDate treats
            ' as unset. An unset date written by Date2String as "" therefore reads back the same
            ' way.
            String2Date = Nothing
            If String.IsNullOrWhiteSpace(DateString) Then
                Exit Function
            Else
                If IsDate(DateString) Then
                    ' Every Z is removed, not only a trailing one. IsDate above has already
                    ' accepted the string with the Z still in it.
                    DateString = Replace(DateString, "Z", "")
                    String2Date = CDate("#" & DateString.Trim & "#")
                Else
                    Exit Function
                End If
            End If
        End Function

        Shared Function DateStringSortable(ByVal Source As String) As String
            ' Input is a date in string format
            ' returns a sortable string date (U format) 
            DateStringSortable = ""  ' signals error
            Dim OutputDate As Date
            If String.IsNullOrWhiteSpace(Source) Then  ' can't interpret empty string
                Exit Function
            Else
                ' to eliminate conversion error, test source for valid date
                If IsDate(Source) Then
                    ' This may be a date with Zulu time here, may or may not have the Z at the end
                    '  If it does, it screws up the conversion, so remove it, then put back {}
                    Source = Replace(Source, "Z", "")
                    OutputDate = CDate("#" & Source.Trim & "#")
                    If IsNotNewDate(OutputDate) Then
                        DateStringSortable = Date2String(OutputDate, True)
                    End If
                End If
            End If
        End Function

        ''' <summary>
        ''' The default "g" gives short date and short time in the current culture. Pass "d" for the
        ''' date alone.
        ''' </summary>
        Shared Function DateStringFormatted(ByVal Source As String, Optional ByVal StandardDateFormat As String = "g") As String
            ' Input is a date in string format    0423-05-5-2013 12:44:55 PM  (supposedly Zulu time)
            ' returns a fully populated date format 4/23/2013 7:44:55 AM 
            ' zulu time format default is "G"
            ' standard date format displays only date without time "d"
            DateStringFormatted = ""  ' signals error
            Dim OutputDate As Date
            If String.IsNullOrWhiteSpace(Source) Then  ' can't interpret empty string
                Exit Function
            Else
                If IsDate(Source) Then
                    ' This may be a date with Zulu time here, may or may not have the Z at the end
                    '  If it does, it screws up the conversion, so remove it, then put back {}
                    Source = Replace(Source, "Z", "")
                    OutputDate = CDate("#" & Source & "#")
                    If IsNotNewDate(OutputDate) Then
                        ' if last char is Z then use zulu
                        If Strings.Right(Source.Trim, 1) = "Z" Then
                            DateStringFormatted = OutputDate.ToString(StandardDateFormat)   ' no longer using Zulu time format
                        Else
                            DateStringFormatted = OutputDate.ToString(StandardDateFormat)
                        End If
                    End If
                End If
            End If
        End Function

        '''<summary>
        ''' Given a date treat it as a new date if the calendar year value is below 2.
        '''</summary>
        Shared Function IsNotNewDate(ByVal Date2Test As Date) As Boolean
            ' A year below 2 means year 1, which is what an unset Date holds. Nothing and
            ' Date.MinValue therefore count as new and format to an empty string.
            IsNotNewDate = True
            If Date2Test.Year < 2 Then IsNotNewDate = False
        End Function

        '''<summary>
        ''' Given a string return only the numbers within that string.
        '''</summary>
        Shared Function Digits(ByVal Source As String) As String
            ' Source must not be Nothing, since Source.Length is read first. Commas and points are
            ' kept but signs are dropped, so "-$1,234.50" gives "1,234.50".
            Digits = ""
            Dim myLetter As String
            For i As Integer = 0 To Source.Length - 1
                myLetter = Source.Substring(i, 1)
                Select Case myLetter
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", ",", "."
                        Digits &= myLetter
                End Select
            Next
        End Function

    End Class


    Function AdvTreeElementStyle() As DevComponents.DotNetBar.ElementStyle
        ' Each call returns a new ElementStyle, so a caller changing its copy does not affect
        ' others.
        AdvTreeElementStyle = New DevComponents.DotNetBar.ElementStyle
        AdvTreeElementStyle.BackColor = System.Drawing.Color.White
        AdvTreeElementStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(240, Byte), Integer))
        AdvTreeElementStyle.BackColorGradientAngle = 90
        AdvTreeElementStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        AdvTreeElementStyle.BorderBottomWidth = 1
        AdvTreeElementStyle.BorderColor = System.Drawing.Color.DarkGray
        AdvTreeElementStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        AdvTreeElementStyle.BorderLeftWidth = 1
        AdvTreeElementStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        AdvTreeElementStyle.BorderRightWidth = 1
        AdvTreeElementStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        AdvTreeElementStyle.BorderTopWidth = 1
        AdvTreeElementStyle.Class = ""
        AdvTreeElementStyle.CornerDiameter = 4
        AdvTreeElementStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        AdvTreeElementStyle.Description = ""
        AdvTreeElementStyle.Name = "ElementStyleCommon"
        AdvTreeElementStyle.PaddingBottom = 1
        AdvTreeElementStyle.PaddingLeft = 1
        AdvTreeElementStyle.PaddingRight = 1
        AdvTreeElementStyle.PaddingTop = 1
        AdvTreeElementStyle.TextColor = System.Drawing.Color.DarkGray
    End Function


    ''' <summary>
    ''' Returns a string that has only single spaces between words
    ''' </summary>
    ''' <param name="SourceString"></param>
    ''' <returns></returns>
    ''' <remarks>This is good fro display</remarks>
    Public Function SingleSpaced(ByVal SourceString As String) As String
        SingleSpaced = ""
        If String.IsNullOrWhiteSpace(SourceString) Then Exit Function
        SingleSpaced = SourceString.Trim
        ' Runs of two or more whitespace characters, including tabs and line breaks, become one
        ' space. A single tab is left as it is.
        SingleSpaced = System.Text.RegularExpressions.Regex.Replace(SingleSpaced, "\s{2,}", " ")
    End Function


End Module
End Namespace
