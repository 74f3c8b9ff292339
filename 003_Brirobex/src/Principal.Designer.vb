Partial Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents ButtonItem24 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem26 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem19 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem20 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem21 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel5 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar13 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem72 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem73 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar12 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem69 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem70 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem71 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar14 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem74 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem75 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem76 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel4 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar8 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar11 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar9 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem48 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar10 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem64 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem65 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar7 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem62 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar6 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem46 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem52 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem53 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem54 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem55 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem56 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem57 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem58 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem59 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem60 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem61 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel6 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar15 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
End Class
