Partial Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX29 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX33 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem63 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem77 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem81 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem82 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem83 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem84 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel8 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar16 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem85 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem87 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonTabItem8 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ButtonItem88 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem89 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar18 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItem90 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem91 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItem93 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem94 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonX35 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX36 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RibbonBar20 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItem97 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem98 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem92 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem96 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem99 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem100 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar21 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem101 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem102 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer6 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItem103 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem104 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem105 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer7 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
End Class
