Namespace MinoNix
Partial Class form_WordManager
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents rbtn_Insert_Fields_DataFieldList As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ItemContainer_Options As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Home_Format_Borders As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Insert_Text_PageNumber As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents rbtn_File_Options As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar_Home_Clipboard As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Home_Clipboard_Paste As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer_Home_Clipboard As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Home_Clipboard_Cut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Home_Clipboard_Copy As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Each gallery group is a separate field, so a Handles clause or code that names one stops
    ''' compiling if that field is removed or renamed. The similarly named groups further down are
    ''' distinct fields, not aliases of these.
    ''' </summary>
    Friend WithEvents AddressLabels As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents BarCode As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents ShippingLabels As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents ReturnAddressLabels As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents ToFromLabel As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents SendReplyLabels As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents FileFolderLabels As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents Address As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents Shipping As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents ReturnLabels As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents rbtn_Mailing_Merge_Merged As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Mailing_Merge_Email As DevComponents.DotNetBar.ButtonItem
End Class
End Namespace
