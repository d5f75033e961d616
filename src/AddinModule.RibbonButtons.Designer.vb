Imports AddinExpress.MSO
Imports System.Resources

Partial Public Class AddinModule
  Inherits AddinExpress.MSO.ADXAddinModule
    
    Friend WithEvents AdxRibbonButton4 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton2 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton5 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton6 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents TranslateFullWorkbook As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents TranslateActiveSheet As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonSeparator2 As AddinExpress.MSO.ADXRibbonSeparator
    Friend WithEvents AdxRibbonGroup2 As AddinExpress.MSO.ADXRibbonGroup
    Friend WithEvents AdxRibbonButton1 As AddinExpress.MSO.ADXRibbonButton
End Class
