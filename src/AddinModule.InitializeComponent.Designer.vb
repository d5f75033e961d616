Imports AddinExpress.MSO
Imports System.ComponentModel

Partial Public Class AddinModule
    Inherits ADXAddinModule
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddinModule))
        Me.AdxRibbonTab1 = New AddinExpress.MSO.ADXRibbonTab(Me.components)
        Me.AdxRibbonGroup1 = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.btTranslateSelection = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.AdxRibbonSeparator1 = New AddinExpress.MSO.ADXRibbonSeparator(Me.components)
        Me.TranslateFullWorkbook = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.TranslateActiveSheet = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonSeparator2 = New AddinExpress.MSO.ADXRibbonSeparator(Me.components)
        Me.AdxRibbonDropDown1 = New AddinExpress.MSO.ADXRibbonDropDown(Me.components)
        Me.AdxRibbonItem1 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem2 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem3 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem4 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem5 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem6 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem7 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem8 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem9 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem10 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem11 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem12 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem13 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem14 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem15 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem16 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem17 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem18 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem19 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem20 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem21 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem22 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem23 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem24 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem25 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem26 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem27 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem28 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem29 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem30 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem31 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem32 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem33 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem34 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem35 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem36 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem37 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem38 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem39 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem40 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem41 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem42 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem43 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem44 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem45 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem46 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem47 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem48 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem49 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem50 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem51 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem52 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem53 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem54 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem55 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem56 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem57 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem58 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem59 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem60 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem61 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem62 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem63 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem64 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem128 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonDropDown2 = New AddinExpress.MSO.ADXRibbonDropDown(Me.components)
        Me.AdxRibbonItem65 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem66 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem67 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem68 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem69 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem70 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem71 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem72 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem73 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem74 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem75 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem76 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem77 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem78 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem79 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem80 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem81 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem82 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem83 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem84 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem85 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem86 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem87 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem88 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem89 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem90 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem91 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem92 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem93 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem94 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem95 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem96 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem97 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem98 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem99 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem100 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem101 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem102 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem103 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem104 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem105 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem106 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem107 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem108 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem109 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem110 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem111 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem112 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem113 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem114 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem115 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem116 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem117 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem118 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem119 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem120 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem121 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem122 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem123 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem124 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem125 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem126 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem127 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem129 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonGroup2 = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.AdxRibbonButton4 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton3 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton2 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton5 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton6 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton1 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        '
        'AdxRibbonTab1
        '
        Me.AdxRibbonTab1.Caption = "Translate"
        Me.AdxRibbonTab1.Controls.Add(Me.AdxRibbonGroup1)
        Me.AdxRibbonTab1.Controls.Add(Me.AdxRibbonGroup2)
        Me.AdxRibbonTab1.Id = "adxRibbonTab_f105c19111134fff85671e722e88d5b9"
        Me.AdxRibbonTab1.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        Me.AdxRibbonTab1.Shared = True
        '
        'AdxRibbonGroup1
        '
        Me.AdxRibbonGroup1.AutoScale = True
        Me.AdxRibbonGroup1.Caption = "Powered by Google Translate™ and Microsoft Translator™"
        Me.AdxRibbonGroup1.CenterVertically = True
        Me.AdxRibbonGroup1.Controls.Add(Me.btTranslateSelection)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonSeparator1)
        Me.AdxRibbonGroup1.Controls.Add(Me.TranslateFullWorkbook)
        Me.AdxRibbonGroup1.Controls.Add(Me.TranslateActiveSheet)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonSeparator2)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonDropDown1)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonDropDown2)
        Me.AdxRibbonGroup1.Id = "adxRibbonGroup_130cb06b26694d6493e2133399f3f0dd"
        Me.AdxRibbonGroup1.Image = 0
        Me.AdxRibbonGroup1.ImageList = Me.ImageList2
        Me.AdxRibbonGroup1.ImageTransparentColor = System.Drawing.Color.White
        Me.AdxRibbonGroup1.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        '
        'btTranslateSelection
        '
        Me.btTranslateSelection.Caption = "Translate Selection"
        Me.btTranslateSelection.Id = "adxRibbonButton_1db556e7560744e98e7fb3fc731a1b71"
        Me.btTranslateSelection.Image = 1
        Me.btTranslateSelection.ImageList = Me.ImageList2
        Me.btTranslateSelection.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.btTranslateSelection.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        Me.btTranslateSelection.ShowCaption = False
        Me.btTranslateSelection.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "icon-google-translate_360_242_c1_center_center_smart_scale.png")
        Me.ImageList2.Images.SetKeyName(1, "Web-Google-Translate-Metro-icon.png")
        Me.ImageList2.Images.SetKeyName(2, "FAQ-icon.png")
        Me.ImageList2.Images.SetKeyName(3, "Folder-Settings-Tools-icon.png")
        Me.ImageList2.Images.SetKeyName(4, "Web-Google-Translate-Metro-icon64.png")
        Me.ImageList2.Images.SetKeyName(5, "Web-Google-Translate-Metro-icon72.png")
        Me.ImageList2.Images.SetKeyName(6, "1340638698_system-software-update.png")
        Me.ImageList2.Images.SetKeyName(7, "1340638906_Download.png")
        Me.ImageList2.Images.SetKeyName(8, "1340638889_Download.png")
        Me.ImageList2.Images.SetKeyName(9, "1340638871_Settings.png")
        Me.ImageList2.Images.SetKeyName(10, "1340638856_Redo.png")
        Me.ImageList2.Images.SetKeyName(11, "1340638839_Help.png")
        Me.ImageList2.Images.SetKeyName(12, "1340638823_system-software-update.png")
        Me.ImageList2.Images.SetKeyName(13, "1340638818_system-software-update.png")
        Me.ImageList2.Images.SetKeyName(14, "1340638698_system-software-update.png")
        Me.ImageList2.Images.SetKeyName(15, "powered_by_google.gif")
        Me.ImageList2.Images.SetKeyName(16, "powered_by_google.gif")
        Me.ImageList2.Images.SetKeyName(17, "attr1.png")
        Me.ImageList2.Images.SetKeyName(18, "attr2.png")
        Me.ImageList2.Images.SetKeyName(19, "attr4.png")
        Me.ImageList2.Images.SetKeyName(20, "1344722508_alert.png")
        Me.ImageList2.Images.SetKeyName(21, "1344722618_file_important.png")
        Me.ImageList2.Images.SetKeyName(22, "1344722787_Black_Settings.png")
        Me.ImageList2.Images.SetKeyName(23, "1340638906_Download.png")
        Me.ImageList2.Images.SetKeyName(24, "google.png")
        Me.ImageList2.Images.SetKeyName(25, "google(1).png")
        Me.ImageList2.Images.SetKeyName(26, "1364077201_Excel_-_Google_Docs.png")
        Me.ImageList2.Images.SetKeyName(27, "Excel-32.gif")
        Me.ImageList2.Images.SetKeyName(28, "Excel-32-d.gif")
        '
        'AdxRibbonSeparator1
        '
        Me.AdxRibbonSeparator1.Id = "adxRibbonSeparator_bddec23793f64d1b98b3b0fdac7a97b9"
        Me.AdxRibbonSeparator1.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        '
        'TranslateFullWorkbook
        '
        Me.TranslateFullWorkbook.Caption = "Translate Full Workbook"
        Me.TranslateFullWorkbook.Id = "adxRibbonButton_a8fe955e838e41b7b2529b6a9a4418d1"
        Me.TranslateFullWorkbook.Image = 27
        Me.TranslateFullWorkbook.ImageList = Me.ImageList2
        Me.TranslateFullWorkbook.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TranslateFullWorkbook.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        Me.TranslateFullWorkbook.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        '
        'TranslateActiveSheet
        '
        Me.TranslateActiveSheet.Caption = "Translate Active Sheet"
        Me.TranslateActiveSheet.Id = "adxRibbonButton_73a92bbe2ac249d4849ecea4c21e46f7"
        Me.TranslateActiveSheet.Image = 28
        Me.TranslateActiveSheet.ImageList = Me.ImageList2
        Me.TranslateActiveSheet.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TranslateActiveSheet.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        Me.TranslateActiveSheet.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        '
        'AdxRibbonSeparator2
        '
        Me.AdxRibbonSeparator2.Id = "adxRibbonSeparator_e418589ea87842c3ae73aa728a701c66"
        Me.AdxRibbonSeparator2.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        '
        'AdxRibbonDropDown1
        '
        Me.AdxRibbonDropDown1.Caption = "Source Language"
        Me.AdxRibbonDropDown1.Id = "adxRibbonDropDown_90f632a8fdf84cd08cb6663d0af47e92"
        Me.AdxRibbonDropDown1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem1)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem2)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem3)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem4)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem5)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem6)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem7)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem8)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem9)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem10)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem11)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem12)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem13)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem14)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem15)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem16)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem17)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem18)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem19)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem20)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem21)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem22)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem23)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem24)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem25)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem26)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem27)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem28)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem29)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem30)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem31)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem32)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem33)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem34)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem35)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem36)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem37)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem38)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem39)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem40)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem41)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem42)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem43)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem44)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem45)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem46)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem47)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem48)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem49)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem50)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem51)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem52)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem53)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem54)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem55)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem56)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem57)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem58)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem59)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem60)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem61)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem62)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem63)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem64)
        Me.AdxRibbonDropDown1.Items.Add(Me.AdxRibbonItem128)
        Me.AdxRibbonDropDown1.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        Me.AdxRibbonDropDown1.ScreenTip = "Select Source Language"
        Me.AdxRibbonDropDown1.SuperTip = "If you have selected Bing as your default translation engine then please note tha" & _
    "t not all languages that are supportred by Google are supported by Bing as well." & _
    ""
        '
        'AdxRibbonItem1
        '
        Me.AdxRibbonItem1.Caption = "Auto Detect"
        Me.AdxRibbonItem1.Id = "adxRibbonItem_77de6ab705104f1295a89039dee28ef2"
        Me.AdxRibbonItem1.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem2
        '
        Me.AdxRibbonItem2.Caption = "Afrikaans"
        Me.AdxRibbonItem2.Id = "adxRibbonItem_ffe62a07e9d84c3493c2acac47910385"
        Me.AdxRibbonItem2.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem3
        '
        Me.AdxRibbonItem3.Caption = "Albanian"
        Me.AdxRibbonItem3.Id = "adxRibbonItem_7ddf5db221bc421d94dcba5fb393ca0e"
        Me.AdxRibbonItem3.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem4
        '
        Me.AdxRibbonItem4.Caption = "Arabic"
        Me.AdxRibbonItem4.Id = "adxRibbonItem_714e58dacf5f4dc09c0217d18db95a59"
        Me.AdxRibbonItem4.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem5
        '
        Me.AdxRibbonItem5.Caption = "Azerbaijani"
        Me.AdxRibbonItem5.Id = "adxRibbonItem_f960cad1483e4485964b7ecb0f86a21a"
        Me.AdxRibbonItem5.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem6
        '
        Me.AdxRibbonItem6.Caption = "Basque"
        Me.AdxRibbonItem6.Id = "adxRibbonItem_c32067d217ec4c0785fa51530c44cc60"
        Me.AdxRibbonItem6.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem7
        '
        Me.AdxRibbonItem7.Caption = "Bengali"
        Me.AdxRibbonItem7.Id = "adxRibbonItem_93bd00aca4a24e47a22836fe1ce49b98"
        Me.AdxRibbonItem7.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem8
        '
        Me.AdxRibbonItem8.Caption = "Belarusian"
        Me.AdxRibbonItem8.Id = "adxRibbonItem_a2919e4b9dbd4f1299394e4e5fce14b2"
        Me.AdxRibbonItem8.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem9
        '
        Me.AdxRibbonItem9.Caption = "Bulgarian"
        Me.AdxRibbonItem9.Id = "adxRibbonItem_d9fabd3c89b84d4a8ae222e6a7158689"
        Me.AdxRibbonItem9.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem10
        '
        Me.AdxRibbonItem10.Caption = "Catalan"
        Me.AdxRibbonItem10.Id = "adxRibbonItem_3c48701163d643d9bdaa61c672e9dbbc"
        Me.AdxRibbonItem10.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem11
        '
        Me.AdxRibbonItem11.Caption = "Chinese Simplified"
        Me.AdxRibbonItem11.Id = "adxRibbonItem_f92134cf7f2d43e989049c1b6f032f00"
        Me.AdxRibbonItem11.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem12
        '
        Me.AdxRibbonItem12.Caption = "Chinese Traditional"
        Me.AdxRibbonItem12.Id = "adxRibbonItem_a21973d239ea4683b046efa9e1464489"
        Me.AdxRibbonItem12.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem13
        '
        Me.AdxRibbonItem13.Caption = "Croatian"
        Me.AdxRibbonItem13.Id = "adxRibbonItem_3ba5891f4b2641078296e0d51120db4f"
        Me.AdxRibbonItem13.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem14
        '
        Me.AdxRibbonItem14.Caption = "Czech"
        Me.AdxRibbonItem14.Id = "adxRibbonItem_a951c91f68a040f08fc448c3ef25764f"
        Me.AdxRibbonItem14.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem15
        '
        Me.AdxRibbonItem15.Caption = "Danish"
        Me.AdxRibbonItem15.Id = "adxRibbonItem_3dd9635077e241708a5705507f9ad02c"
        Me.AdxRibbonItem15.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem16
        '
        Me.AdxRibbonItem16.Caption = "Dutch"
        Me.AdxRibbonItem16.Id = "adxRibbonItem_3c965a050b6545acbf3f3d110425b3cd"
        Me.AdxRibbonItem16.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem17
        '
        Me.AdxRibbonItem17.Caption = "English"
        Me.AdxRibbonItem17.Id = "adxRibbonItem_e3bb4b025c464251bf0b3099228ee580"
        Me.AdxRibbonItem17.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem18
        '
        Me.AdxRibbonItem18.Caption = "Esperanto"
        Me.AdxRibbonItem18.Id = "adxRibbonItem_0c9b8a021ad34cad9f8936ba074196d3"
        Me.AdxRibbonItem18.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem19
        '
        Me.AdxRibbonItem19.Caption = "Estonian"
        Me.AdxRibbonItem19.Id = "adxRibbonItem_b83ccb818d0b48fbbf6aef0200b0b9f3"
        Me.AdxRibbonItem19.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem20
        '
        Me.AdxRibbonItem20.Caption = "Filipino"
        Me.AdxRibbonItem20.Id = "adxRibbonItem_1615d7233b014b94b43519f8f299c890"
        Me.AdxRibbonItem20.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem21
        '
        Me.AdxRibbonItem21.Caption = "Finnish"
        Me.AdxRibbonItem21.Id = "adxRibbonItem_f92a036130d54f419e2caf4e475c0ea1"
        Me.AdxRibbonItem21.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem22
        '
        Me.AdxRibbonItem22.Caption = "French"
        Me.AdxRibbonItem22.Id = "adxRibbonItem_58b0732650b94f96944c19ff2241a299"
        Me.AdxRibbonItem22.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem23
        '
        Me.AdxRibbonItem23.Caption = "Galician"
        Me.AdxRibbonItem23.Id = "adxRibbonItem_a3ccdac2b24047c88a14927dae2c7863"
        Me.AdxRibbonItem23.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem24
        '
        Me.AdxRibbonItem24.Caption = "Georgian"
        Me.AdxRibbonItem24.Id = "adxRibbonItem_3800c502e9c44cd5b57d0d05bc15e363"
        Me.AdxRibbonItem24.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem25
        '
        Me.AdxRibbonItem25.Caption = "German"
        Me.AdxRibbonItem25.Id = "adxRibbonItem_c9338c5d72b04aa2ba076a358ae355d9"
        Me.AdxRibbonItem25.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem26
        '
        Me.AdxRibbonItem26.Caption = "Greek"
        Me.AdxRibbonItem26.Id = "adxRibbonItem_40f4277900d94d29a4e2ff24d46b8672"
        Me.AdxRibbonItem26.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem27
        '
        Me.AdxRibbonItem27.Caption = "Gujarati"
        Me.AdxRibbonItem27.Id = "adxRibbonItem_ec8a638ce11a447d8ff8f8f6c9526146"
        Me.AdxRibbonItem27.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem28
        '
        Me.AdxRibbonItem28.Caption = "Haitian Creole"
        Me.AdxRibbonItem28.Id = "adxRibbonItem_a7c94a46f3ec4356ba47b070dc143490"
        Me.AdxRibbonItem28.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem29
        '
        Me.AdxRibbonItem29.Caption = "Hebrew"
        Me.AdxRibbonItem29.Id = "adxRibbonItem_c04d8decb6eb4d03ad3732a94ae6eb19"
        Me.AdxRibbonItem29.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem30
        '
        Me.AdxRibbonItem30.Caption = "Hindi"
        Me.AdxRibbonItem30.Id = "adxRibbonItem_6a900bd6d8a94b00a60f7650bcfdd2cf"
        Me.AdxRibbonItem30.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem31
        '
        Me.AdxRibbonItem31.Caption = "Hungarian"
        Me.AdxRibbonItem31.Id = "adxRibbonItem_547cc01ccea84656b2dbc54fd4c5d18a"
        Me.AdxRibbonItem31.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem32
        '
        Me.AdxRibbonItem32.Caption = "Icelandic"
        Me.AdxRibbonItem32.Id = "adxRibbonItem_6c8baac96692444ea739460e298ea376"
        Me.AdxRibbonItem32.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem33
        '
        Me.AdxRibbonItem33.Caption = "Indonesian"
        Me.AdxRibbonItem33.Id = "adxRibbonItem_cd8e3e46e7c2493f89ea42ca85b0ab2e"
        Me.AdxRibbonItem33.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem34
        '
        Me.AdxRibbonItem34.Caption = "Irish"
        Me.AdxRibbonItem34.Id = "adxRibbonItem_2700bc7cb9164756ac8eee3b8ef82650"
        Me.AdxRibbonItem34.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem35
        '
        Me.AdxRibbonItem35.Caption = "Italian"
        Me.AdxRibbonItem35.Id = "adxRibbonItem_3a9e210b6c6e44199b2ec8190bac154f"
        Me.AdxRibbonItem35.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem36
        '
        Me.AdxRibbonItem36.Caption = "Japanese"
        Me.AdxRibbonItem36.Id = "adxRibbonItem_933549ae7e9c4cba8cea4c7e1b4b2306"
        Me.AdxRibbonItem36.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem37
        '
        Me.AdxRibbonItem37.Caption = "Kannada"
        Me.AdxRibbonItem37.Id = "adxRibbonItem_1686ccc80aa1477c8faec176f14d02d9"
        Me.AdxRibbonItem37.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem38
        '
        Me.AdxRibbonItem38.Caption = "Korean"
        Me.AdxRibbonItem38.Id = "adxRibbonItem_9b3d5d0735144ed2a7463ae6449c660f"
        Me.AdxRibbonItem38.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem39
        '
        Me.AdxRibbonItem39.Caption = "Latin"
        Me.AdxRibbonItem39.Id = "adxRibbonItem_97b813a5ada94ab186438ddae3f1d056"
        Me.AdxRibbonItem39.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem40
        '
        Me.AdxRibbonItem40.Caption = "Latvian"
        Me.AdxRibbonItem40.Id = "adxRibbonItem_ed353f9cb6c648b4a9f46005a3394603"
        Me.AdxRibbonItem40.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem41
        '
        Me.AdxRibbonItem41.Caption = "Lithuanian"
        Me.AdxRibbonItem41.Id = "adxRibbonItem_ac63bb68e6dd4d3886621f9ccef7798e"
        Me.AdxRibbonItem41.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem42
        '
        Me.AdxRibbonItem42.Caption = "Macedonian"
        Me.AdxRibbonItem42.Id = "adxRibbonItem_054619c3a00f4f4aa7e1932fda146cf5"
        Me.AdxRibbonItem42.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem43
        '
        Me.AdxRibbonItem43.Caption = "Malay"
        Me.AdxRibbonItem43.Id = "adxRibbonItem_506345c9bcbe4f97a25d3d893e2348da"
        Me.AdxRibbonItem43.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem44
        '
        Me.AdxRibbonItem44.Caption = "Maltese"
        Me.AdxRibbonItem44.Id = "adxRibbonItem_6f28624d5e4d4ab5976931e125300bda"
        Me.AdxRibbonItem44.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem45
        '
        Me.AdxRibbonItem45.Caption = "Norwegian"
        Me.AdxRibbonItem45.Id = "adxRibbonItem_7f9e52b16f86484999491945703566d8"
        Me.AdxRibbonItem45.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem46
        '
        Me.AdxRibbonItem46.Caption = "Persian"
        Me.AdxRibbonItem46.Id = "adxRibbonItem_81f342703cbb49d98db9e7dee051f9d6"
        Me.AdxRibbonItem46.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem47
        '
        Me.AdxRibbonItem47.Caption = "Polish"
        Me.AdxRibbonItem47.Id = "adxRibbonItem_eae8d0baf0544bfda29137ee9d460fc5"
        Me.AdxRibbonItem47.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem48
        '
        Me.AdxRibbonItem48.Caption = "Portuguese"
        Me.AdxRibbonItem48.Id = "adxRibbonItem_c52273fb8ad94c7c9d93c46e2a45139e"
        Me.AdxRibbonItem48.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem49
        '
        Me.AdxRibbonItem49.Caption = "Romanian"
        Me.AdxRibbonItem49.Id = "adxRibbonItem_85374987b3544c77b08ca6c73edb04f1"
        Me.AdxRibbonItem49.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem50
        '
        Me.AdxRibbonItem50.Caption = "Russian"
        Me.AdxRibbonItem50.Id = "adxRibbonItem_897c9172d47d459e97199a6013abcf0f"
        Me.AdxRibbonItem50.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem51
        '
        Me.AdxRibbonItem51.Caption = "Serbian"
        Me.AdxRibbonItem51.Id = "adxRibbonItem_af2be7e7be4e4600b1c6ade194a21f19"
        Me.AdxRibbonItem51.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem52
        '
        Me.AdxRibbonItem52.Caption = "Slovak"
        Me.AdxRibbonItem52.Id = "adxRibbonItem_6b4f73ef1345456cb22ed4e19b91ae2f"
        Me.AdxRibbonItem52.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem53
        '
        Me.AdxRibbonItem53.Caption = "Slovenian"
        Me.AdxRibbonItem53.Id = "adxRibbonItem_5c9bcd6a09ef47138962a35b2158d892"
        Me.AdxRibbonItem53.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem54
        '
        Me.AdxRibbonItem54.Caption = "Spanish"
        Me.AdxRibbonItem54.Id = "adxRibbonItem_b39124a9c6c84737be36eeec4cdf0d0a"
        Me.AdxRibbonItem54.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem55
        '
        Me.AdxRibbonItem55.Caption = "Swahili"
        Me.AdxRibbonItem55.Id = "adxRibbonItem_08d10b681d17406d8c4d3c3451c0ad3b"
        Me.AdxRibbonItem55.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem56
        '
        Me.AdxRibbonItem56.Caption = "Swedish"
        Me.AdxRibbonItem56.Id = "adxRibbonItem_716e8912d9cd4b71afeabddcd5051beb"
        Me.AdxRibbonItem56.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem57
        '
        Me.AdxRibbonItem57.Caption = "Tamil"
        Me.AdxRibbonItem57.Id = "adxRibbonItem_3c082caf4b8d4ca8b0eef13a27d5e50f"
        Me.AdxRibbonItem57.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem58
        '
        Me.AdxRibbonItem58.Caption = "Telugu"
        Me.AdxRibbonItem58.Id = "adxRibbonItem_e2ee867bb7d0476a94e530211e47c799"
        Me.AdxRibbonItem58.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem59
        '
        Me.AdxRibbonItem59.Caption = "Thai"
        Me.AdxRibbonItem59.Id = "adxRibbonItem_37eafcc6818249d5b2d4e504cedcda56"
        Me.AdxRibbonItem59.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem60
        '
        Me.AdxRibbonItem60.Caption = "Turkish"
        Me.AdxRibbonItem60.Id = "adxRibbonItem_9a91ce5b078540598ccf3c96ac73e870"
        Me.AdxRibbonItem60.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem61
        '
        Me.AdxRibbonItem61.Caption = "Ukrainian"
        Me.AdxRibbonItem61.Id = "adxRibbonItem_eefa0428121d4e5992d2108822f6ac05"
        Me.AdxRibbonItem61.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem62
        '
        Me.AdxRibbonItem62.Caption = "Urdu"
        Me.AdxRibbonItem62.Id = "adxRibbonItem_a8087d20a04a439e8d0d8b8376072ad3"
        Me.AdxRibbonItem62.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem63
        '
        Me.AdxRibbonItem63.Caption = "Vietnamese"
        Me.AdxRibbonItem63.Id = "adxRibbonItem_b2d315a2350846b7b16b18d0286cdb78"
        Me.AdxRibbonItem63.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem64
        '
        Me.AdxRibbonItem64.Caption = "Welsh"
        Me.AdxRibbonItem64.Id = "adxRibbonItem_8ac52dc15bd04f848a8a6a6dc35280d5"
        Me.AdxRibbonItem64.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem128
        '
        Me.AdxRibbonItem128.Caption = "Yiddish"
        Me.AdxRibbonItem128.Id = "adxRibbonItem_90d8880c621b42869ec68e92ab8074fa"
        Me.AdxRibbonItem128.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonDropDown2
        '
        Me.AdxRibbonDropDown2.Caption = "Target  Language"
        Me.AdxRibbonDropDown2.Id = "adxRibbonDropDown_29acc952ae8845b7a2c510a2c4fd162a"
        Me.AdxRibbonDropDown2.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem65)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem66)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem67)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem68)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem69)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem70)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem71)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem72)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem73)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem74)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem75)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem76)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem77)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem78)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem79)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem80)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem81)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem82)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem83)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem84)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem85)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem86)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem87)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem88)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem89)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem90)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem91)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem92)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem93)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem94)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem95)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem96)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem97)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem98)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem99)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem100)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem101)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem102)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem103)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem104)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem105)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem106)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem107)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem108)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem109)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem110)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem111)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem112)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem113)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem114)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem115)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem116)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem117)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem118)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem119)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem120)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem121)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem122)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem123)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem124)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem125)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem126)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem127)
        Me.AdxRibbonDropDown2.Items.Add(Me.AdxRibbonItem129)
        Me.AdxRibbonDropDown2.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        '
        'AdxRibbonItem65
        '
        Me.AdxRibbonItem65.Caption = "Afrikaans"
        Me.AdxRibbonItem65.Id = "adxRibbonItem_a4bde8c6fbd1464ab0d5a04707e37f87"
        Me.AdxRibbonItem65.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem66
        '
        Me.AdxRibbonItem66.Caption = "Albanian"
        Me.AdxRibbonItem66.Id = "adxRibbonItem_c494354eb90c439db0020b715ca3d79c"
        Me.AdxRibbonItem66.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem67
        '
        Me.AdxRibbonItem67.Caption = "Arabic"
        Me.AdxRibbonItem67.Id = "adxRibbonItem_fb22d52ad03e464f88c663cb2c87adca"
        Me.AdxRibbonItem67.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem68
        '
        Me.AdxRibbonItem68.Caption = "Azerbaijani"
        Me.AdxRibbonItem68.Id = "adxRibbonItem_31a027291ed94a3ba0272704c994f94e"
        Me.AdxRibbonItem68.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem69
        '
        Me.AdxRibbonItem69.Caption = "Basque"
        Me.AdxRibbonItem69.Id = "adxRibbonItem_f36542650923468999c71ed3b01dced7"
        Me.AdxRibbonItem69.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem70
        '
        Me.AdxRibbonItem70.Caption = "Bengali"
        Me.AdxRibbonItem70.Id = "adxRibbonItem_371d355f60d741fc982848430b233e81"
        Me.AdxRibbonItem70.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem71
        '
        Me.AdxRibbonItem71.Caption = "Belarusian"
        Me.AdxRibbonItem71.Id = "adxRibbonItem_c5e7075bae49443e936721ffc8c1b97a"
        Me.AdxRibbonItem71.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem72
        '
        Me.AdxRibbonItem72.Caption = "Bulgarian"
        Me.AdxRibbonItem72.Id = "adxRibbonItem_c5ab585eb672461896cef0e9a3a3edcb"
        Me.AdxRibbonItem72.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem73
        '
        Me.AdxRibbonItem73.Caption = "Catalan"
        Me.AdxRibbonItem73.Id = "adxRibbonItem_dca6900591da43b6b71c5ba4769c3617"
        Me.AdxRibbonItem73.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem74
        '
        Me.AdxRibbonItem74.Caption = "Chinese Simplified"
        Me.AdxRibbonItem74.Id = "adxRibbonItem_3997ba68dad14ccea9ddc2d471d2f5de"
        Me.AdxRibbonItem74.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem75
        '
        Me.AdxRibbonItem75.Caption = "Chinese Traditional"
        Me.AdxRibbonItem75.Id = "adxRibbonItem_190c3f0d5d884a1c83135c3efd85f930"
        Me.AdxRibbonItem75.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem76
        '
        Me.AdxRibbonItem76.Caption = "Croatian"
        Me.AdxRibbonItem76.Id = "adxRibbonItem_54545fb3003646d8a98900d773400835"
        Me.AdxRibbonItem76.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem77
        '
        Me.AdxRibbonItem77.Caption = "Czech"
        Me.AdxRibbonItem77.Id = "adxRibbonItem_d08e5550d9a742d1ac876139a30debd7"
        Me.AdxRibbonItem77.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem78
        '
        Me.AdxRibbonItem78.Caption = "Danish"
        Me.AdxRibbonItem78.Id = "adxRibbonItem_780e90c1f7724975b0aac7d87837cea8"
        Me.AdxRibbonItem78.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem79
        '
        Me.AdxRibbonItem79.Caption = "Dutch"
        Me.AdxRibbonItem79.Id = "adxRibbonItem_c46877a3baff4aed80ae1f5f8ded4967"
        Me.AdxRibbonItem79.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem80
        '
        Me.AdxRibbonItem80.Caption = "English"
        Me.AdxRibbonItem80.Id = "adxRibbonItem_7267f2a06b9842aba4c320903097e630"
        Me.AdxRibbonItem80.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem81
        '
        Me.AdxRibbonItem81.Caption = "Esperanto"
        Me.AdxRibbonItem81.Id = "adxRibbonItem_f8a43ea894d340bdbcfe4a91c3e00010"
        Me.AdxRibbonItem81.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem82
        '
        Me.AdxRibbonItem82.Caption = "Estonian"
        Me.AdxRibbonItem82.Id = "adxRibbonItem_81e00d7732d244fabbfcfecce8c18e4f"
        Me.AdxRibbonItem82.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem83
        '
        Me.AdxRibbonItem83.Caption = "Filipino"
        Me.AdxRibbonItem83.Id = "adxRibbonItem_c627d1978c774b79adb5ed2143a6945b"
        Me.AdxRibbonItem83.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem84
        '
        Me.AdxRibbonItem84.Caption = "Finnish"
        Me.AdxRibbonItem84.Id = "adxRibbonItem_31d81b7cb951452ea665587b7fe2e81e"
        Me.AdxRibbonItem84.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem85
        '
        Me.AdxRibbonItem85.Caption = "French"
        Me.AdxRibbonItem85.Id = "adxRibbonItem_ed9ded220f3643d4944e7df97cf7e679"
        Me.AdxRibbonItem85.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem86
        '
        Me.AdxRibbonItem86.Caption = "Galician"
        Me.AdxRibbonItem86.Id = "adxRibbonItem_11385d88e2f640709d5db9b62680983e"
        Me.AdxRibbonItem86.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem87
        '
        Me.AdxRibbonItem87.Caption = "Georgian"
        Me.AdxRibbonItem87.Id = "adxRibbonItem_765b48c8c8064b4f800c08959818b1ca"
        Me.AdxRibbonItem87.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem88
        '
        Me.AdxRibbonItem88.Caption = "German"
        Me.AdxRibbonItem88.Id = "adxRibbonItem_3fd3b27e39eb4de583b726fa5ee8b0ef"
        Me.AdxRibbonItem88.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem89
        '
        Me.AdxRibbonItem89.Caption = "Greek"
        Me.AdxRibbonItem89.Id = "adxRibbonItem_5a818708ffd342a68a5ba80997929617"
        Me.AdxRibbonItem89.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem90
        '
        Me.AdxRibbonItem90.Caption = "Gujarati"
        Me.AdxRibbonItem90.Id = "adxRibbonItem_d9b01a0e629e4a36a257c401d4207864"
        Me.AdxRibbonItem90.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem91
        '
        Me.AdxRibbonItem91.Caption = "Haitian Creole"
        Me.AdxRibbonItem91.Id = "adxRibbonItem_9ae50854d152406db43ce247a63a435d"
        Me.AdxRibbonItem91.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem92
        '
        Me.AdxRibbonItem92.Caption = "Hebrew"
        Me.AdxRibbonItem92.Id = "adxRibbonItem_257d83ed8af64c47b88ddc003b2416d5"
        Me.AdxRibbonItem92.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem93
        '
        Me.AdxRibbonItem93.Caption = "Hindi"
        Me.AdxRibbonItem93.Id = "adxRibbonItem_69d6def86fe24b1fae146e45d5dfc163"
        Me.AdxRibbonItem93.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem94
        '
        Me.AdxRibbonItem94.Caption = "Hungarian"
        Me.AdxRibbonItem94.Id = "adxRibbonItem_9106085ebbfa4dcbac229f2407fa4187"
        Me.AdxRibbonItem94.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem95
        '
        Me.AdxRibbonItem95.Caption = "Icelandic"
        Me.AdxRibbonItem95.Id = "adxRibbonItem_edda3b7e0baa44a491a74935b8ab8bee"
        Me.AdxRibbonItem95.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem96
        '
        Me.AdxRibbonItem96.Caption = "Indonesian"
        Me.AdxRibbonItem96.Id = "adxRibbonItem_37c16c91c6fb45329553fbb30d9919fc"
        Me.AdxRibbonItem96.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem97
        '
        Me.AdxRibbonItem97.Caption = "Irish"
        Me.AdxRibbonItem97.Id = "adxRibbonItem_6f142fd83ae0475a936a803ed64f289f"
        Me.AdxRibbonItem97.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem98
        '
        Me.AdxRibbonItem98.Caption = "Italian"
        Me.AdxRibbonItem98.Id = "adxRibbonItem_05d266da9be64c9f84e714110210d187"
        Me.AdxRibbonItem98.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem99
        '
        Me.AdxRibbonItem99.Caption = "Japanese"
        Me.AdxRibbonItem99.Id = "adxRibbonItem_207e2ec266894b4f949d9bb7ba935147"
        Me.AdxRibbonItem99.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem100
        '
        Me.AdxRibbonItem100.Caption = "Kannada"
        Me.AdxRibbonItem100.Id = "adxRibbonItem_5e09ba5869174f04a0398fe23148ef3e"
        Me.AdxRibbonItem100.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem101
        '
        Me.AdxRibbonItem101.Caption = "Korean"
        Me.AdxRibbonItem101.Id = "adxRibbonItem_8230b66ba34b4aa787359dc2edcd7a4a"
        Me.AdxRibbonItem101.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem102
        '
        Me.AdxRibbonItem102.Caption = "Latin"
        Me.AdxRibbonItem102.Id = "adxRibbonItem_08419a4d6c15413ca449740c43943544"
        Me.AdxRibbonItem102.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem103
        '
        Me.AdxRibbonItem103.Caption = "Latvian"
        Me.AdxRibbonItem103.Id = "adxRibbonItem_7f372df49d7f4ccfba960f6bcd8bd8aa"
        Me.AdxRibbonItem103.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem104
        '
        Me.AdxRibbonItem104.Caption = "Lithuanian"
        Me.AdxRibbonItem104.Id = "adxRibbonItem_99366eeb79d24d259413d23d00697a5c"
        Me.AdxRibbonItem104.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem105
        '
        Me.AdxRibbonItem105.Caption = "Macedonian"
        Me.AdxRibbonItem105.Id = "adxRibbonItem_87905e0cd5d9450c9bc23c409df69bd8"
        Me.AdxRibbonItem105.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem106
        '
        Me.AdxRibbonItem106.Caption = "Malay"
        Me.AdxRibbonItem106.Id = "adxRibbonItem_577cdb7a227d4c0782619f81749f9b58"
        Me.AdxRibbonItem106.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem107
        '
        Me.AdxRibbonItem107.Caption = "Maltese"
        Me.AdxRibbonItem107.Id = "adxRibbonItem_f86479a8ab324dfe95b4c2ab0533d74a"
        Me.AdxRibbonItem107.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem108
        '
        Me.AdxRibbonItem108.Caption = "Norwegian"
        Me.AdxRibbonItem108.Id = "adxRibbonItem_09fb4be998b4471fbcfcbde34e4465f1"
        Me.AdxRibbonItem108.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem109
        '
        Me.AdxRibbonItem109.Caption = "Persian"
        Me.AdxRibbonItem109.Id = "adxRibbonItem_8ef61d2f348e41b79c511db9cafcbad8"
        Me.AdxRibbonItem109.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem110
        '
        Me.AdxRibbonItem110.Caption = "Polish"
        Me.AdxRibbonItem110.Id = "adxRibbonItem_862f146b1eaa4fc2add4d2aa7f0d85b4"
        Me.AdxRibbonItem110.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem111
        '
        Me.AdxRibbonItem111.Caption = "Portuguese"
        Me.AdxRibbonItem111.Id = "adxRibbonItem_02a4f6562a814f84b23b3a5157107aa6"
        Me.AdxRibbonItem111.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem112
        '
        Me.AdxRibbonItem112.Caption = "Romanian"
        Me.AdxRibbonItem112.Id = "adxRibbonItem_e95c4c673a6645eca2611da820af7abb"
        Me.AdxRibbonItem112.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem113
        '
        Me.AdxRibbonItem113.Caption = "Russian"
        Me.AdxRibbonItem113.Id = "adxRibbonItem_6e944b07e79648db9989ef103666be84"
        Me.AdxRibbonItem113.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem114
        '
        Me.AdxRibbonItem114.Caption = "Serbian"
        Me.AdxRibbonItem114.Id = "adxRibbonItem_01e63ecc38b04cad82d704c858b2a34a"
        Me.AdxRibbonItem114.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem115
        '
        Me.AdxRibbonItem115.Caption = "Slovak"
        Me.AdxRibbonItem115.Id = "adxRibbonItem_32f855b7e64c4a9aa02ce2b64cc8fe88"
        Me.AdxRibbonItem115.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem116
        '
        Me.AdxRibbonItem116.Caption = "Slovenian"
        Me.AdxRibbonItem116.Id = "adxRibbonItem_dd821a3cd072457fb36fa72939270ad9"
        Me.AdxRibbonItem116.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem117
        '
        Me.AdxRibbonItem117.Caption = "Spanish"
        Me.AdxRibbonItem117.Id = "adxRibbonItem_2a4ad222e1294596a6f87a30efa25126"
        Me.AdxRibbonItem117.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem118
        '
        Me.AdxRibbonItem118.Caption = "Swahili"
        Me.AdxRibbonItem118.Id = "adxRibbonItem_ea2b056c4e244b9dad4dbc0f9b6736fd"
        Me.AdxRibbonItem118.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem119
        '
        Me.AdxRibbonItem119.Caption = "Swedish"
        Me.AdxRibbonItem119.Id = "adxRibbonItem_0aeb2261de4c4a38a8abd25e4c2ecd17"
        Me.AdxRibbonItem119.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem120
        '
        Me.AdxRibbonItem120.Caption = "Tamil"
        Me.AdxRibbonItem120.Id = "adxRibbonItem_5781b5ada7a44a72a9e0216dd2dcad7f"
        Me.AdxRibbonItem120.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem121
        '
        Me.AdxRibbonItem121.Caption = "Telugu"
        Me.AdxRibbonItem121.Id = "adxRibbonItem_0130bfa9017447b4bf1c8f7865705b1c"
        Me.AdxRibbonItem121.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem122
        '
        Me.AdxRibbonItem122.Caption = "Thai"
        Me.AdxRibbonItem122.Id = "adxRibbonItem_dbd64830c6d1456fa3c50ee68f56d301"
        Me.AdxRibbonItem122.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem123
        '
        Me.AdxRibbonItem123.Caption = "Turkish"
        Me.AdxRibbonItem123.Id = "adxRibbonItem_d911d8d9122d4604bb5c5e0ea2c7e983"
        Me.AdxRibbonItem123.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem124
        '
        Me.AdxRibbonItem124.Caption = "Ukrainian"
        Me.AdxRibbonItem124.Id = "adxRibbonItem_3d97954206324602bc0d74c19b1081c3"
        Me.AdxRibbonItem124.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem125
        '
        Me.AdxRibbonItem125.Caption = "Urdu"
        Me.AdxRibbonItem125.Id = "adxRibbonItem_ebfbc76cfa1841e79f151aa344c22641"
        Me.AdxRibbonItem125.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem126
        '
        Me.AdxRibbonItem126.Caption = "Vietnamese"
        Me.AdxRibbonItem126.Id = "adxRibbonItem_fe121bfc21964497a8b0b079ffb2d569"
        Me.AdxRibbonItem126.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem127
        '
        Me.AdxRibbonItem127.Caption = "Welsh"
        Me.AdxRibbonItem127.Id = "adxRibbonItem_3b7df2bfad7f48bba59ed5464c38dbc2"
        Me.AdxRibbonItem127.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonItem129
        '
        Me.AdxRibbonItem129.Caption = "Yiddish"
        Me.AdxRibbonItem129.Id = "adxRibbonItem_fd07f4775c504d67b628b5d16b568b6b"
        Me.AdxRibbonItem129.ImageTransparentColor = System.Drawing.Color.Transparent
        '
        'AdxRibbonGroup2
        '
        Me.AdxRibbonGroup2.Caption = "General Options"
        Me.AdxRibbonGroup2.Controls.Add(Me.AdxRibbonButton4)
        Me.AdxRibbonGroup2.Controls.Add(Me.AdxRibbonButton3)
        Me.AdxRibbonGroup2.Controls.Add(Me.AdxRibbonButton2)
        Me.AdxRibbonGroup2.Controls.Add(Me.AdxRibbonButton5)
        Me.AdxRibbonGroup2.Controls.Add(Me.AdxRibbonButton6)
        Me.AdxRibbonGroup2.Controls.Add(Me.AdxRibbonButton1)
        Me.AdxRibbonGroup2.Id = "adxRibbonGroup_5372e7dddfd84ae0a5fab4b257e37cbe"
        Me.AdxRibbonGroup2.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonGroup2.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        '
        'AdxRibbonButton4
        '
        Me.AdxRibbonButton4.Caption = "Settings"
        Me.AdxRibbonButton4.Description = "Configure your APIs here"
        Me.AdxRibbonButton4.Id = "adxRibbonButton_8fdf4816e09b4cb799f789f7b1b113eb"
        Me.AdxRibbonButton4.ImageList = Me.ImageList2
        Me.AdxRibbonButton4.ImageMso = "ControlsGallery"
        Me.AdxRibbonButton4.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton4.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        Me.AdxRibbonButton4.ScreenTip = "Save API key here"
        Me.AdxRibbonButton4.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        Me.AdxRibbonButton4.SuperTip = "This is the area where you will select the default translation engine you want to" & _
    " use and also configure your APIs for the translation engines"
        '
        'AdxRibbonButton3
        '
        Me.AdxRibbonButton3.Caption = "Help"
        Me.AdxRibbonButton3.Description = "Get help on the software"
        Me.AdxRibbonButton3.Id = "adxRibbonButton_ca3200a30b2f46d7b6ffd4ed78e81d87"
        Me.AdxRibbonButton3.Image = 11
        Me.AdxRibbonButton3.ImageList = Me.ImageList2
        Me.AdxRibbonButton3.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton3.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        Me.AdxRibbonButton3.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        '
        'AdxRibbonButton2
        '
        Me.AdxRibbonButton2.Caption = "Updates"
        Me.AdxRibbonButton2.Description = "Check for newer versions"
        Me.AdxRibbonButton2.Id = "adxRibbonButton_33efe36c76f54891abc565fc69c211fa"
        Me.AdxRibbonButton2.Image = 10
        Me.AdxRibbonButton2.ImageList = Me.ImageList2
        Me.AdxRibbonButton2.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton2.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        Me.AdxRibbonButton2.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        '
        'AdxRibbonButton5
        '
        Me.AdxRibbonButton5.Caption = "Important Message"
        Me.AdxRibbonButton5.Id = "adxRibbonButton_b4f1b8edb1aa4d178e60cc31b9fd0091"
        Me.AdxRibbonButton5.Image = 21
        Me.AdxRibbonButton5.ImageList = Me.ImageList2
        Me.AdxRibbonButton5.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton5.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        Me.AdxRibbonButton5.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        '
        'AdxRibbonButton6
        '
        Me.AdxRibbonButton6.Caption = "License Information"
        Me.AdxRibbonButton6.Description = "Check for license"
        Me.AdxRibbonButton6.Id = "adxRibbonButton_51b5a37eb7624c62b9f839c82ca4ebd0"
        Me.AdxRibbonButton6.Image = 2
        Me.AdxRibbonButton6.ImageList = Me.ImageList2
        Me.AdxRibbonButton6.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton6.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        Me.AdxRibbonButton6.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        '
        'AdxRibbonButton1
        '
        Me.AdxRibbonButton1.Caption = "Apply License"
        Me.AdxRibbonButton1.Id = "adxRibbonButton_ec9876d2e00d43bba4c724b3571475ce"
        Me.AdxRibbonButton1.ImageMso = "TableSharePointListsModifyColumnsAndSettings"
        Me.AdxRibbonButton1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton1.Ribbons = CType(1572864L, AddinExpress.MSO.ADXRibbons)
        Me.AdxRibbonButton1.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "attr1.png")
        Me.ImageList1.Images.SetKeyName(1, "icon-google-translate_360_242_c1_center_center_smart_scale.png")
        '
        'AddinModule
        '
        Me.AddinName = "garridor"
        Me.SupportedApps = CType(3, AddinExpress.MSO.ADXOfficeHostApp)

    End Sub
End Class
