' Adds two properties to the contact display control: a list font size kept within 6 to 16 points,
' and a Templates folder path beside the startup folder.
Imports Microsoft.Win32
Imports System.Math


Imports System.ComponentModel
Imports System.IO
Imports System.Drawing.Text
Imports DevComponents.Editors
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Namespace MinoNix
Partial Public Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl


    Public Property SetFontSize As Integer
        Get
            ' CInt rounds the fractional point size, so 10.5 reads back as 10.
            Return CInt(ListView_Items.Font.Size)

        End Get
        Set(value As Integer)

            ' Out-of-range values are clamped, not rejected: 20 becomes 16, 3 becomes 6.
            If value < 6 Then value = 6
            If value > 16 Then value = 16


            ' Only the family name is kept, so any bold or italic style is dropped.
            Dim fnt As New Font(ListView_Items.Font.FontFamily.Name, CType(value, Single))

            ListView_Items.Font = fnt
        End Set
    End Property


    Public ReadOnly Property TemplatePath As String
        Get
            ' Takes the parent of the startup folder, so C:\App\bin yields C:\App\Templates.
            Dim ff As String = Path.GetDirectoryName(Application.StartupPath)
            ff = ff & "\Templates"

            Return ff
        End Get
    End Property

End Class
End Namespace
