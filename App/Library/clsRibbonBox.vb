#Region " Imports "

Imports System.ComponentModel

#End Region

Namespace MinoNix
  <Designer("System.Windows.Forms.Design.ParentControlDesigner")> Partial Public Class clsRibbonBox

    ''' <summary>
    ''' TopPanel stays Nothing until InitializeComponent below creates and docks it.
    ''' </summary>
    Public Sub New()
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

      'Add any initialization after the InitializeComponent() call
    End Sub

  End Class
End Namespace
