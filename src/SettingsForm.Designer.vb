<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm))
        Me.TTMyMemory = New System.Windows.Forms.ToolTip(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.txtGoogleID = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cbformula = New DevExpress.XtraEditors.CheckEdit()
        Me.cbshapes = New DevExpress.XtraEditors.CheckEdit()
        Me.cbcomments = New DevExpress.XtraEditors.CheckEdit()
        Me.cblogs = New DevExpress.XtraEditors.CheckEdit()
        Me.btBingTestConnection = New DevExpress.XtraEditors.SimpleButton()
        Me.btBingLearnMore = New DevExpress.XtraEditors.SimpleButton()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btGoogleTestConnection = New DevExpress.XtraEditors.SimpleButton()
        Me.btGoogleLearnMore = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBingClientID = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.txtGoogleID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cbformula.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbshapes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbcomments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cblogs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBingClientID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TTMyMemory
        '
        Me.TTMyMemory.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.EnableBonusSkins = True
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Sharp"
        '
        'txtGoogleID
        '
        Me.txtGoogleID.Location = New System.Drawing.Point(12, 135)
        Me.txtGoogleID.Name = "txtGoogleID"
        Me.txtGoogleID.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.txtGoogleID.Properties.Appearance.Options.UseFont = True
        Me.txtGoogleID.Size = New System.Drawing.Size(349, 24)
        Me.txtGoogleID.StyleController = Me.LayoutControl1
        Me.txtGoogleID.TabIndex = 4
        '
        'LayoutControl1
        '
        Me.LayoutControl1.BackColor = System.Drawing.Color.Transparent
        Me.LayoutControl1.Controls.Add(Me.cbformula)
        Me.LayoutControl1.Controls.Add(Me.cbshapes)
        Me.LayoutControl1.Controls.Add(Me.cbcomments)
        Me.LayoutControl1.Controls.Add(Me.cblogs)
        Me.LayoutControl1.Controls.Add(Me.btBingTestConnection)
        Me.LayoutControl1.Controls.Add(Me.btBingLearnMore)
        Me.LayoutControl1.Controls.Add(Me.RadioGroup1)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton3)
        Me.LayoutControl1.Controls.Add(Me.btGoogleTestConnection)
        Me.LayoutControl1.Controls.Add(Me.btGoogleLearnMore)
        Me.LayoutControl1.Controls.Add(Me.txtBingClientID)
        Me.LayoutControl1.Controls.Add(Me.txtGoogleID)
        Me.LayoutControl1.Location = New System.Drawing.Point(4, 2)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(5)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(373, 359)
        Me.LayoutControl1.TabIndex = 18
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cbformula
        '
        Me.cbformula.Location = New System.Drawing.Point(187, 296)
        Me.cbformula.Name = "cbformula"
        Me.cbformula.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbformula.Properties.Appearance.Options.UseFont = True
        Me.cbformula.Properties.Caption = "Translate Formula Cells"
        Me.cbformula.Size = New System.Drawing.Size(174, 22)
        Me.cbformula.StyleController = Me.LayoutControl1
        Me.cbformula.TabIndex = 23
        '
        'cbshapes
        '
        Me.cbshapes.Location = New System.Drawing.Point(12, 296)
        Me.cbshapes.Name = "cbshapes"
        Me.cbshapes.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbshapes.Properties.Appearance.Options.UseFont = True
        Me.cbshapes.Properties.Caption = "Translate Shapes"
        Me.cbshapes.Size = New System.Drawing.Size(171, 22)
        Me.cbshapes.StyleController = Me.LayoutControl1
        Me.cbshapes.TabIndex = 22
        '
        'cbcomments
        '
        Me.cbcomments.Location = New System.Drawing.Point(187, 270)
        Me.cbcomments.Name = "cbcomments"
        Me.cbcomments.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbcomments.Properties.Appearance.Options.UseFont = True
        Me.cbcomments.Properties.Caption = "Translate Comments"
        Me.cbcomments.Size = New System.Drawing.Size(174, 22)
        Me.cbcomments.StyleController = Me.LayoutControl1
        Me.cbcomments.TabIndex = 21
        '
        'cblogs
        '
        Me.cblogs.Location = New System.Drawing.Point(12, 270)
        Me.cblogs.Name = "cblogs"
        Me.cblogs.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cblogs.Properties.Appearance.Options.UseFont = True
        Me.cblogs.Properties.Caption = "Log cells not translated"
        Me.cblogs.Size = New System.Drawing.Size(171, 22)
        Me.cblogs.StyleController = Me.LayoutControl1
        Me.cblogs.TabIndex = 20
        '
        'btBingTestConnection
        '
        Me.btBingTestConnection.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.btBingTestConnection.Appearance.Options.UseFont = True
        Me.btBingTestConnection.Location = New System.Drawing.Point(187, 241)
        Me.btBingTestConnection.Name = "btBingTestConnection"
        Me.btBingTestConnection.Size = New System.Drawing.Size(174, 25)
        Me.btBingTestConnection.StyleController = Me.LayoutControl1
        Me.btBingTestConnection.TabIndex = 19
        Me.btBingTestConnection.Text = "Test Connection"
        '
        'btBingLearnMore
        '
        Me.btBingLearnMore.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.btBingLearnMore.Appearance.Options.UseFont = True
        Me.btBingLearnMore.Location = New System.Drawing.Point(12, 241)
        Me.btBingLearnMore.Name = "btBingLearnMore"
        Me.btBingLearnMore.Size = New System.Drawing.Size(171, 25)
        Me.btBingLearnMore.StyleController = Me.LayoutControl1
        Me.btBingLearnMore.TabIndex = 18
        Me.btBingLearnMore.Text = "Learn More"
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Location = New System.Drawing.Point(12, 33)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroup1.Properties.Appearance.Options.UseFont = True
        Me.RadioGroup1.Properties.Appearance.Options.UseTextOptions = True
        Me.RadioGroup1.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.RadioGroup1.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("GoogleEngine", "Google™ Translate"), New DevExpress.XtraEditors.Controls.RadioGroupItem("BingEngine", "Microsoft® Translator"), New DevExpress.XtraEditors.Controls.RadioGroupItem("CBMyMemory", "MyMemory")})
        Me.RadioGroup1.Size = New System.Drawing.Size(349, 77)
        Me.RadioGroup1.StyleController = Me.LayoutControl1
        Me.RadioGroup1.TabIndex = 17
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Location = New System.Drawing.Point(12, 322)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(349, 25)
        Me.SimpleButton3.StyleController = Me.LayoutControl1
        Me.SimpleButton3.TabIndex = 15
        Me.SimpleButton3.Text = "Save Settings"
        '
        'btGoogleTestConnection
        '
        Me.btGoogleTestConnection.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btGoogleTestConnection.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.btGoogleTestConnection.Appearance.Options.UseBackColor = True
        Me.btGoogleTestConnection.Appearance.Options.UseFont = True
        Me.btGoogleTestConnection.Location = New System.Drawing.Point(188, 163)
        Me.btGoogleTestConnection.Name = "btGoogleTestConnection"
        Me.btGoogleTestConnection.Size = New System.Drawing.Size(173, 25)
        Me.btGoogleTestConnection.StyleController = Me.LayoutControl1
        Me.btGoogleTestConnection.TabIndex = 6
        Me.btGoogleTestConnection.Text = "Test Connection"
        '
        'btGoogleLearnMore
        '
        Me.btGoogleLearnMore.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.btGoogleLearnMore.Appearance.Options.UseFont = True
        Me.btGoogleLearnMore.Location = New System.Drawing.Point(12, 163)
        Me.btGoogleLearnMore.Name = "btGoogleLearnMore"
        Me.btGoogleLearnMore.Size = New System.Drawing.Size(172, 25)
        Me.btGoogleLearnMore.StyleController = Me.LayoutControl1
        Me.btGoogleLearnMore.TabIndex = 7
        Me.btGoogleLearnMore.Text = "Learn More"
        '
        'txtBingClientID
        '
        Me.txtBingClientID.Location = New System.Drawing.Point(12, 213)
        Me.txtBingClientID.Name = "txtBingClientID"
        Me.txtBingClientID.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.txtBingClientID.Properties.Appearance.Options.UseFont = True
        Me.txtBingClientID.Size = New System.Drawing.Size(349, 24)
        Me.txtBingClientID.StyleController = Me.LayoutControl1
        Me.txtBingClientID.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem4, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(373, 359)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.RadioGroup1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(154, 29)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(353, 102)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Select the Translation Engine"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(190, 18)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtGoogleID
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(353, 49)
        Me.LayoutControlItem2.Text = "Enter Google Translate API Key"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(190, 18)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.txtBingClientID
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(353, 49)
        Me.LayoutControlItem3.Text = "Enter Bing API Key"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(190, 18)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btGoogleLearnMore
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 151)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(176, 29)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btGoogleTestConnection
        Me.LayoutControlItem6.Location = New System.Drawing.Point(176, 151)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(177, 29)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.SimpleButton3
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 310)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(353, 29)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btBingLearnMore
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 229)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(175, 29)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btBingTestConnection
        Me.LayoutControlItem9.Location = New System.Drawing.Point(175, 229)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(178, 29)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cblogs
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 258)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(175, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cbcomments
        Me.LayoutControlItem10.Location = New System.Drawing.Point(175, 258)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(178, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.cbshapes
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 284)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(175, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.cbformula
        Me.LayoutControlItem12.Location = New System.Drawing.Point(175, 284)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(178, 26)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 345)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(412, 1)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(50, 20)
        '
        'SettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(382, 366)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "SettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        CType(Me.txtGoogleID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cbformula.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbshapes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbcomments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cblogs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBingClientID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TTMyMemory As System.Windows.Forms.ToolTip
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents txtGoogleID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btGoogleTestConnection As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtBingClientID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btBingTestConnection As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btBingLearnMore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btGoogleLearnMore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cblogs As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbformula As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbshapes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbcomments As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
End Class
