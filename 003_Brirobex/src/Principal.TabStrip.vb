' Declares the ribbon form's tab strip field, with event handling enabled.
Imports System.Security
Imports BrirobexComponents

Partial Public Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class receive its events.
    ''' </summary>
    Private WithEvents tabStrip1 As DevComponents.DotNetBar.TabStrip
End Class
