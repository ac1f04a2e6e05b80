<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Wizard
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Wizard))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblFolderStatus = New System.Windows.Forms.Label()
        Me.btnChooseFolder = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnRemoveLoop = New System.Windows.Forms.Button()
        Me.btnAddLoop = New System.Windows.Forms.Button()
        Me.lstProperties = New System.Windows.Forms.ListBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnFinish = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.picBannerTop = New System.Windows.Forms.PictureBox()
        Me.picBannerLeft = New System.Windows.Forms.PictureBox()
        Me.picToolTip = New System.Windows.Forms.PictureBox()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowToUseBootAnimationCreatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WatchTheVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutBootAnimationCreatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewChangelogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetBootAnimationPreviewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.cmsMenu.SuspendLayout()
        CType(Me.picBannerTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBannerLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picToolTip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(125, 47)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(607, 361)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(599, 335)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(546, 114)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(502, 39)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Welcome to Boot Animation Creator!"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblFolderStatus)
        Me.TabPage2.Controls.Add(Me.btnChooseFolder)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(599, 335)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblFolderStatus
        '
        Me.lblFolderStatus.AutoSize = True
        Me.lblFolderStatus.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFolderStatus.Location = New System.Drawing.Point(166, 202)
        Me.lblFolderStatus.Name = "lblFolderStatus"
        Me.lblFolderStatus.Size = New System.Drawing.Size(0, 15)
        Me.lblFolderStatus.TabIndex = 3
        '
        'btnChooseFolder
        '
        Me.btnChooseFolder.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnChooseFolder.Location = New System.Drawing.Point(169, 124)
        Me.btnChooseFolder.Name = "btnChooseFolder"
        Me.btnChooseFolder.Size = New System.Drawing.Size(279, 75)
        Me.btnChooseFolder.TabIndex = 2
        Me.btnChooseFolder.Text = "Choose folder"
        Me.btnChooseFolder.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(519, 19)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Choose the folder where your boot animation is (where your 'part' folders are):"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 39)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Step 1"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnEdit)
        Me.TabPage3.Controls.Add(Me.btnRemoveLoop)
        Me.TabPage3.Controls.Add(Me.btnAddLoop)
        Me.TabPage3.Controls.Add(Me.lstProperties)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(599, 335)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Enabled = False
        Me.btnEdit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(223, 232)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(109, 42)
        Me.btnEdit.TabIndex = 7
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnRemoveLoop
        '
        Me.btnRemoveLoop.Enabled = False
        Me.btnRemoveLoop.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRemoveLoop.Location = New System.Drawing.Point(114, 235)
        Me.btnRemoveLoop.Name = "btnRemoveLoop"
        Me.btnRemoveLoop.Size = New System.Drawing.Size(103, 37)
        Me.btnRemoveLoop.TabIndex = 6
        Me.btnRemoveLoop.Text = "Remove loop"
        Me.btnRemoveLoop.UseVisualStyleBackColor = True
        '
        'btnAddLoop
        '
        Me.btnAddLoop.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAddLoop.Location = New System.Drawing.Point(338, 230)
        Me.btnAddLoop.Name = "btnAddLoop"
        Me.btnAddLoop.Size = New System.Drawing.Size(115, 47)
        Me.btnAddLoop.TabIndex = 4
        Me.btnAddLoop.Text = "Add a loop"
        Me.btnAddLoop.UseVisualStyleBackColor = True
        '
        'lstProperties
        '
        Me.lstProperties.FormattingEnabled = True
        Me.lstProperties.IntegralHeight = False
        Me.lstProperties.Location = New System.Drawing.Point(10, 77)
        Me.lstProperties.Name = "lstProperties"
        Me.lstProperties.Size = New System.Drawing.Size(443, 147)
        Me.lstProperties.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 19)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Set the properties:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 39)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Step 2"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.btnSave)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(599, 335)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(222, 201)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(0, 13)
        Me.Label16.TabIndex = 3
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnSave.Location = New System.Drawing.Point(179, 115)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(231, 83)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 71)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(145, 19)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Save boot animation:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(99, 39)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Step 3"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.picToolTip)
        Me.TabPage5.Controls.Add(Me.btnPreview)
        Me.TabPage5.Controls.Add(Me.Label18)
        Me.TabPage5.Controls.Add(Me.Label17)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(599, 335)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(153, 115)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(287, 82)
        Me.btnPreview.TabIndex = 2
        Me.btnPreview.Text = "Preview boot animation"
        Me.ToolTip1.SetToolTip(Me.btnPreview, "Previews your boot animation.")
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 62)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(195, 19)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Your boot animation is done!"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 39)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Finish"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(125, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(607, 68)
        Me.Panel1.TabIndex = 3
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(645, 416)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 4
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Enabled = False
        Me.btnBack.Location = New System.Drawing.Point(564, 416)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 5
        Me.btnBack.Text = "Back"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnFinish
        '
        Me.btnFinish.Location = New System.Drawing.Point(483, 416)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(75, 23)
        Me.btnFinish.TabIndex = 6
        Me.btnFinish.Text = "Finish"
        Me.btnFinish.UseVisualStyleBackColor = True
        Me.btnFinish.Visible = False
        '
        'cmsMenu
        '
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.ToolStripSeparator2, Me.HelpToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.cmsMenu.Name = "Menu"
        Me.cmsMenu.Size = New System.Drawing.Size(117, 82)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(113, 6)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(113, 6)
        '
        'picBannerTop
        '
        Me.picBannerTop.Image = Global.Boot_Animation_Creator.My.Resources.Resources.boot_animation_creator_new_medium
        Me.picBannerTop.Location = New System.Drawing.Point(664, 3)
        Me.picBannerTop.Name = "picBannerTop"
        Me.picBannerTop.Size = New System.Drawing.Size(64, 64)
        Me.picBannerTop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBannerTop.TabIndex = 2
        Me.picBannerTop.TabStop = False
        '
        'picBannerLeft
        '
        Me.picBannerLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.picBannerLeft.Image = Global.Boot_Animation_Creator.My.Resources.Resources.boot_animation_creator_banner_new
        Me.picBannerLeft.Location = New System.Drawing.Point(0, 0)
        Me.picBannerLeft.Name = "picBannerLeft"
        Me.picBannerLeft.Size = New System.Drawing.Size(124, 447)
        Me.picBannerLeft.TabIndex = 1
        Me.picBannerLeft.TabStop = False
        '
        'picToolTip
        '
        Me.picToolTip.Image = Global.Boot_Animation_Creator.My.Resources.Resources.tooltip_triangle
        Me.picToolTip.Location = New System.Drawing.Point(446, 141)
        Me.picToolTip.Name = "picToolTip"
        Me.picToolTip.Size = New System.Drawing.Size(11, 27)
        Me.picToolTip.TabIndex = 3
        Me.picToolTip.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picToolTip, "You must have the latest version of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Boot Animation Previewer installed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to use this feature.")
        Me.picToolTip.Visible = False
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Image = Global.Boot_Animation_Creator.My.Resources.Resources.boot_animation_creator_new_small
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem
        '
        Me.AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem.CheckOnClick = True
        Me.AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem.Name = "AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem"
        Me.AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem.Text = "Automatically check for updates on startup"
        Me.AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem.ToolTipText = "Check if you want the program to check for updates on startup"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HowToUseBootAnimationCreatorToolStripMenuItem, Me.AboutBootAnimationCreatorToolStripMenuItem, Me.ViewChangelogToolStripMenuItem, Me.GetBootAnimationPreviewerToolStripMenuItem})
        Me.HelpToolStripMenuItem.Image = Global.Boot_Animation_Creator.My.Resources.Resources.help_small
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HowToUseBootAnimationCreatorToolStripMenuItem
        '
        Me.HowToUseBootAnimationCreatorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WatchTheVideoToolStripMenuItem, Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem})
        Me.HowToUseBootAnimationCreatorToolStripMenuItem.Image = Global.Boot_Animation_Creator.My.Resources.Resources.help_small
        Me.HowToUseBootAnimationCreatorToolStripMenuItem.Name = "HowToUseBootAnimationCreatorToolStripMenuItem"
        Me.HowToUseBootAnimationCreatorToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.HowToUseBootAnimationCreatorToolStripMenuItem.Text = "How to use Boot Animation Creator"
        '
        'WatchTheVideoToolStripMenuItem
        '
        Me.WatchTheVideoToolStripMenuItem.Image = Global.Boot_Animation_Creator.My.Resources.Resources.video_small
        Me.WatchTheVideoToolStripMenuItem.Name = "WatchTheVideoToolStripMenuItem"
        Me.WatchTheVideoToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.WatchTheVideoToolStripMenuItem.Text = "Watch the video!"
        '
        'ReadTheTutorialOnXDADevelopersToolStripMenuItem
        '
        Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem.Image = Global.Boot_Animation_Creator.My.Resources.Resources.text_small
        Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem.Name = "ReadTheTutorialOnXDADevelopersToolStripMenuItem"
        Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem.Text = "Read the tutorial on XDA Developers!"
        '
        'AboutBootAnimationCreatorToolStripMenuItem
        '
        Me.AboutBootAnimationCreatorToolStripMenuItem.Image = Global.Boot_Animation_Creator.My.Resources.Resources.info_small
        Me.AboutBootAnimationCreatorToolStripMenuItem.Name = "AboutBootAnimationCreatorToolStripMenuItem"
        Me.AboutBootAnimationCreatorToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.AboutBootAnimationCreatorToolStripMenuItem.Text = "About Boot Animation Creator..."
        '
        'ViewChangelogToolStripMenuItem
        '
        Me.ViewChangelogToolStripMenuItem.Image = Global.Boot_Animation_Creator.My.Resources.Resources.html_small
        Me.ViewChangelogToolStripMenuItem.Name = "ViewChangelogToolStripMenuItem"
        Me.ViewChangelogToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.ViewChangelogToolStripMenuItem.Text = "View changelog"
        '
        'GetBootAnimationPreviewerToolStripMenuItem
        '
        Me.GetBootAnimationPreviewerToolStripMenuItem.Image = Global.Boot_Animation_Creator.My.Resources.Resources.boot_animation_previewer_icon
        Me.GetBootAnimationPreviewerToolStripMenuItem.Name = "GetBootAnimationPreviewerToolStripMenuItem"
        Me.GetBootAnimationPreviewerToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.GetBootAnimationPreviewerToolStripMenuItem.Text = "Get Boot Animation Previewer"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = Global.Boot_Animation_Creator.My.Resources.Resources.exit_small
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'Wizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(732, 447)
        Me.Controls.Add(Me.btnFinish)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.picBannerTop)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.picBannerLeft)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Wizard"
        Me.Text = "Boot Animation Creator"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.cmsMenu.ResumeLayout(False)
        CType(Me.picBannerTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBannerLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picToolTip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents picBannerLeft As System.Windows.Forms.PictureBox
    Friend WithEvents picBannerTop As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnFinish As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblFolderStatus As System.Windows.Forms.Label
    Friend WithEvents btnChooseFolder As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HowToUseBootAnimationCreatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutBootAnimationCreatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewChangelogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetBootAnimationPreviewerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WatchTheVideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadTheTutorialOnXDADevelopersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstProperties As System.Windows.Forms.ListBox
    Friend WithEvents btnAddLoop As System.Windows.Forms.Button
    Friend WithEvents btnRemoveLoop As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents picToolTip As System.Windows.Forms.PictureBox

End Class
