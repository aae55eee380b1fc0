' Declares the fields of a designer-generated user control that COM clients can create by its
' ProgId. These are a tooltip, four text boxes and two labels declared WithEvents so their events
' can be handled, plus an initialisation flag and a utility helper object.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<System.Runtime.InteropServices.ProgId("AMPID38_0.ConfigureIncr")>
Partial Public Class ConfigureIncr
    Inherits DynamicsShared.UserControlBase

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtSPoUOMV As System.Windows.Forms.TextBox
    Friend WithEvents txtSPoV As System.Windows.Forms.TextBox
    Friend WithEvents txtOPManV As System.Windows.Forms.TextBox
    Friend WithEvents txtOPManUOMV As System.Windows.Forms.TextBox
    Friend WithEvents lblSPoV As System.Windows.Forms.Label
    Friend WithEvents lblOPManV As System.Windows.Forms.Label
    Private FormInit As Boolean
    Private Utils As DynamicsShared.VBUtils_class

End Class
