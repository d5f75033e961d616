Partial Public Class AddinModule
        
    Inherits AddinExpress.MSO.ADXAddinModule
    
    Friend WithEvents AdxExcelFunctionCategory1 As AddinExpress.MSO.ADXExcelFunctionCategory
    
    Friend WithEvents AdxExcelFunctionDescriptor1 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    
    Friend WithEvents AdxRibbonTab1 As AddinExpress.MSO.ADXRibbonTab
    
    Friend WithEvents AdxRibbonGroup1 As AddinExpress.MSO.ADXRibbonGroup
    
    Friend WithEvents AdxRibbonDropDown2 As AddinExpress.MSO.ADXRibbonDropDown
    
    Friend WithEvents btTranslateSelection As AddinExpress.MSO.ADXRibbonButton
    
    Friend WithEvents AdxRibbonSeparator1 As AddinExpress.MSO.ADXRibbonSeparator
    
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    
    Friend WithEvents AdxRibbonDropDown1 As AddinExpress.MSO.ADXRibbonDropDown
    
    Friend WithEvents AdxRibbonItem1 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem2 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem3 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem4 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem5 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem6 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem7 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem8 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem9 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem10 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem11 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem12 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem13 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem14 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem15 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem16 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem17 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem18 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem19 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem20 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem21 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem22 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem23 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem24 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem25 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem26 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem27 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem28 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem29 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem30 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem31 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem32 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem33 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem34 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem35 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem36 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem37 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem38 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem39 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem40 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem41 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem42 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem43 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem44 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem45 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem46 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem47 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem48 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem49 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem50 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem51 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem52 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem53 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem54 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem55 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem56 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem57 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem58 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem59 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem60 As AddinExpress.MSO.ADXRibbonItem
    
    Friend WithEvents AdxRibbonItem61 As AddinExpress.MSO.ADXRibbonItem
    
End Class
