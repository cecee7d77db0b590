Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Namespace MinoNix
Partial Public Class control_Pipeline_Display
    Inherits System.Windows.Forms.UserControl
    Implements interface_Item_Control

End Class
End Namespace
