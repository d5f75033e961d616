Imports AddinExpress.MSO

Partial Public Class AddinModule
	Inherits AddinExpress.MSO.ADXAddinModule

#Region "Add-in Express Automatic Generated Code"
    Friend WithEvents AdxRibbonItem62 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem63 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem64 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem65 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem66 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem67 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem68 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem69 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem70 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem71 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem72 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem73 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem74 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem75 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem76 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem77 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem78 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem79 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem80 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem81 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem82 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem83 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem84 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem85 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem86 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem87 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem88 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem89 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem90 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem91 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem92 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem93 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem94 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem95 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem96 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem97 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem98 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem99 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem100 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem101 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem102 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem103 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem104 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem105 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem106 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem107 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem108 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem109 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem110 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem111 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem112 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem113 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem114 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem115 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem116 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem117 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem118 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem119 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem120 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem121 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem122 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem123 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem124 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem125 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem126 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem127 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem128 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem129 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents AdxRibbonButton3 As AddinExpress.MSO.ADXRibbonButton
#End Region

End Class
