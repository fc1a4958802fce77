Imports App.Resources

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.dropPanel = New System.Windows.Forms.Panel()
        Me.browseFilesLink = New System.Windows.Forms.LinkLabel()
        Me.settingsNavButton = New System.Windows.Forms.Button()
        Me.browseFolderLink = New System.Windows.Forms.LinkLabel()
        Me.dropStatusLabel = New System.Windows.Forms.Label()
        Me.fileList = New System.Windows.Forms.CheckedListBox()
        Me.startButton = New System.Windows.Forms.Button()
        Me.settingsPanel = New System.Windows.Forms.Panel()
        Me.mainTabControl2 = New System.Windows.Forms.TabControl()
        Me.optionsTabPage = New System.Windows.Forms.TabPage()
        Me.shutdownCheckBox = New System.Windows.Forms.CheckBox()
        Me.tutorialLink = New System.Windows.Forms.LinkLabel()
        Me.startupCheckBox = New System.Windows.Forms.CheckBox()
        Me.modesTabPage2 = New System.Windows.Forms.TabPage()
        Me.configHeadingLabel = New System.Windows.Forms.Label()
        Me.modeOption3 = New System.Windows.Forms.RadioButton()
        Me.modeOption4 = New System.Windows.Forms.RadioButton()
        Me.modeOption2 = New System.Windows.Forms.RadioButton()
        Me.modeOption6 = New System.Windows.Forms.RadioButton()
        Me.modeOption1 = New System.Windows.Forms.RadioButton()
        Me.modeOption5 = New System.Windows.Forms.RadioButton()
        Me.advancedTabPage = New System.Windows.Forms.TabPage()
        Me.advancedInfoLabel2 = New System.Windows.Forms.Label()
        Me.levelTrackBar = New System.Windows.Forms.TrackBar()
        Me.trackValueLabel = New System.Windows.Forms.Label()
        Me.executionLabel2 = New System.Windows.Forms.Label()
        Me.saveSettingsButton = New System.Windows.Forms.Button()
        Me.deletingPanel = New System.Windows.Forms.Panel()
        Me.threadCountLabel2 = New System.Windows.Forms.Label()
        Me.modeValueLabel = New System.Windows.Forms.Label()
        Me.summaryTitleLabel2 = New System.Windows.Forms.Label()
        Me.summaryHeadingLabel = New System.Windows.Forms.Label()
        Me.cancelButton = New System.Windows.Forms.Button()
        Me.operationProgressBar = New System.Windows.Forms.ProgressBar()
        Me.subheadingLabel = New System.Windows.Forms.Label()
        Me.headingLabel = New System.Windows.Forms.Label()
        Me.donePanel = New System.Windows.Forms.Panel()
        Me.newsLink = New System.Windows.Forms.LinkLabel()
        Me.progressPictureBox = New System.Windows.Forms.PictureBox()
        Me.openHelpLink = New System.Windows.Forms.LinkLabel()
        Me.summaryValueLabel2 = New System.Windows.Forms.Label()
        Me.modeSummaryLabel = New System.Windows.Forms.Label()
        Me.filesSummaryHeading2 = New System.Windows.Forms.Label()
        Me.modeSummaryHeading = New System.Windows.Forms.Label()
        Me.backToStartButton = New System.Windows.Forms.Button()
        Me.exitButton = New System.Windows.Forms.Button()
        Me.resultLabel = New System.Windows.Forms.Label()
        Me.noticeLabel = New System.Windows.Forms.Label()
        Me.tutorialPanel = New System.Windows.Forms.Panel()
        Me.statusPictureBox = New System.Windows.Forms.PictureBox()
        Me.descriptionLabel = New System.Windows.Forms.Label()
        Me.tutorialHeadingLabel = New System.Windows.Forms.Label()
        Me.previousStepButton = New System.Windows.Forms.Button()
        Me.nextStepButton2 = New System.Windows.Forms.Button()
        Me.dropPanel.SuspendLayout()
        Me.settingsPanel.SuspendLayout()
        Me.mainTabControl2.SuspendLayout()
        Me.optionsTabPage.SuspendLayout()
        Me.modesTabPage2.SuspendLayout()
        Me.advancedTabPage.SuspendLayout()
        CType(Me.levelTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.deletingPanel.SuspendLayout()
        Me.donePanel.SuspendLayout()
        CType(Me.progressPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tutorialPanel.SuspendLayout()
        CType(Me.statusPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dropPanel
        '
        Me.dropPanel.AllowDrop = True
        Me.dropPanel.Controls.Add(Me.browseFilesLink)
        Me.dropPanel.Controls.Add(Me.settingsNavButton)
        Me.dropPanel.Controls.Add(Me.browseFolderLink)
        Me.dropPanel.Controls.Add(Me.dropStatusLabel)
        Me.dropPanel.Controls.Add(Me.fileList)
        Me.dropPanel.Controls.Add(Me.startButton)
        Me.dropPanel.Location = New System.Drawing.Point(12, 12)
        Me.dropPanel.Name = StringTable.Panel1DropFilesName
        Me.dropPanel.Size = New System.Drawing.Size(440, 460)
        Me.dropPanel.TabIndex = 0
        '
        'browseFilesLink
        '
        Me.browseFilesLink.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.browseFilesLink.Location = New System.Drawing.Point(230, 365)
        Me.browseFilesLink.Name = StringTable.LinkLabel2Name
        Me.browseFilesLink.Size = New System.Drawing.Size(175, 20)
        Me.browseFilesLink.TabIndex = 6
        Me.browseFilesLink.TabStop = True
        Me.browseFilesLink.Text = StringTable.AddFilesKey
        '
        'settingsNavButton
        '
        Me.settingsNavButton.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.settingsNavButton.Location = New System.Drawing.Point(25, 395)
        Me.settingsNavButton.Name = StringTable.Button2Name
        Me.settingsNavButton.Size = New System.Drawing.Size(180, 38)
        Me.settingsNavButton.TabIndex = 45
        Me.settingsNavButton.Text = StringTable.PrefsKey
        Me.settingsNavButton.UseVisualStyleBackColor = True
        '
        'browseFolderLink
        '
        Me.browseFolderLink.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.browseFolderLink.Location = New System.Drawing.Point(23, 365)
        Me.browseFolderLink.Name = StringTable.LinkLabel1Name
        Me.browseFolderLink.Size = New System.Drawing.Size(182, 22)
        Me.browseFolderLink.TabIndex = 5
        Me.browseFolderLink.TabStop = True
        Me.browseFolderLink.Text = StringTable.AddFolderKey
        Me.browseFolderLink.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dropStatusLabel
        '
        Me.dropStatusLabel.Font = New System.Drawing.Font(StringTable.FontArial, 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.dropStatusLabel.Location = New System.Drawing.Point(25, 10)
        Me.dropStatusLabel.Name = StringTable.Label7Name
        Me.dropStatusLabel.Size = New System.Drawing.Size(385, 69)
        Me.dropStatusLabel.TabIndex = 41
        Me.dropStatusLabel.Text = StringTable.DragDropKey
        Me.dropStatusLabel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'fileList
        '
        Me.fileList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fileList.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fileList.FormattingEnabled = True
        Me.fileList.HorizontalScrollbar = True
        Me.fileList.Location = New System.Drawing.Point(27, 96)
        Me.fileList.Name = StringTable.CheckedListBox1Name
        Me.fileList.Size = New System.Drawing.Size(383, 238)
        Me.fileList.TabIndex = 31
        Me.fileList.Visible = False
        '
        'startButton
        '
        Me.startButton.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.startButton.Location = New System.Drawing.Point(230, 395)
        Me.startButton.Name = StringTable.Button1Name
        Me.startButton.Size = New System.Drawing.Size(180, 38)
        Me.startButton.TabIndex = 0
        Me.startButton.Text = StringTable.DeleteKey
        Me.startButton.UseVisualStyleBackColor = True
        '
        'settingsPanel
        '
        Me.settingsPanel.Controls.Add(Me.mainTabControl2)
        Me.settingsPanel.Controls.Add(Me.saveSettingsButton)
        Me.settingsPanel.Location = New System.Drawing.Point(458, 12)
        Me.settingsPanel.Name = StringTable.Panel1SettingsName
        Me.settingsPanel.Size = New System.Drawing.Size(440, 460)
        Me.settingsPanel.TabIndex = 1
        '
        'mainTabControl2
        '
        Me.mainTabControl2.Controls.Add(Me.optionsTabPage)
        Me.mainTabControl2.Controls.Add(Me.modesTabPage2)
        Me.mainTabControl2.Controls.Add(Me.advancedTabPage)
        Me.mainTabControl2.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.mainTabControl2.Location = New System.Drawing.Point(27, 43)
        Me.mainTabControl2.Name = StringTable.TabControl1Name
        Me.mainTabControl2.SelectedIndex = 0
        Me.mainTabControl2.Size = New System.Drawing.Size(383, 335)
        Me.mainTabControl2.TabIndex = 68
        '
        'optionsTabPage
        '
        Me.optionsTabPage.Controls.Add(Me.shutdownCheckBox)
        Me.optionsTabPage.Controls.Add(Me.tutorialLink)
        Me.optionsTabPage.Controls.Add(Me.startupCheckBox)
        Me.optionsTabPage.Location = New System.Drawing.Point(4, 24)
        Me.optionsTabPage.Name = StringTable.TabPage1Name
        Me.optionsTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.optionsTabPage.Size = New System.Drawing.Size(375, 307)
        Me.optionsTabPage.TabIndex = 0
        Me.optionsTabPage.Text = StringTable.PrefsKey
        Me.optionsTabPage.UseVisualStyleBackColor = True
        '
        'shutdownCheckBox
        '
        Me.shutdownCheckBox.AutoSize = True
        Me.shutdownCheckBox.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.shutdownCheckBox.Location = New System.Drawing.Point(23, 30)
        Me.shutdownCheckBox.Name = StringTable.CheckBox1Name
        Me.shutdownCheckBox.Size = New System.Drawing.Size(108, 18)
        Me.shutdownCheckBox.TabIndex = 55
        Me.shutdownCheckBox.Text = StringTable.CloseNoErrorKey
        Me.shutdownCheckBox.UseVisualStyleBackColor = True
        '
        'tutorialLink
        '
        Me.tutorialLink.AutoSize = True
        Me.tutorialLink.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tutorialLink.Location = New System.Drawing.Point(20, 90)
        Me.tutorialLink.Name = StringTable.LinkLabel3Name
        Me.tutorialLink.Size = New System.Drawing.Size(82, 15)
        Me.tutorialLink.TabIndex = 64
        Me.tutorialLink.TabStop = True
        Me.tutorialLink.Text = StringTable.HowToUseKey
        '
        'startupCheckBox
        '
        Me.startupCheckBox.AutoSize = True
        Me.startupCheckBox.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.startupCheckBox.Location = New System.Drawing.Point(23, 53)
        Me.startupCheckBox.Name = StringTable.CheckBox2Name
        Me.startupCheckBox.Size = New System.Drawing.Size(109, 18)
        Me.startupCheckBox.TabIndex = 56
        Me.startupCheckBox.Text = StringTable.AddToSendToKey
        Me.startupCheckBox.UseVisualStyleBackColor = True
        '
        'modesTabPage2
        '
        Me.modesTabPage2.Controls.Add(Me.configHeadingLabel)
        Me.modesTabPage2.Controls.Add(Me.modeOption3)
        Me.modesTabPage2.Controls.Add(Me.modeOption4)
        Me.modesTabPage2.Controls.Add(Me.modeOption2)
        Me.modesTabPage2.Controls.Add(Me.modeOption6)
        Me.modesTabPage2.Controls.Add(Me.modeOption1)
        Me.modesTabPage2.Controls.Add(Me.modeOption5)
        Me.modesTabPage2.Location = New System.Drawing.Point(4, 24)
        Me.modesTabPage2.Name = StringTable.TabPage2Name
        Me.modesTabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.modesTabPage2.Size = New System.Drawing.Size(375, 307)
        Me.modesTabPage2.TabIndex = 1
        Me.modesTabPage2.Text = StringTable.DeleteAlgorithmKey
        Me.modesTabPage2.UseVisualStyleBackColor = True
        '
        'configHeadingLabel
        '
        Me.configHeadingLabel.AutoSize = True
        Me.configHeadingLabel.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.configHeadingLabel.Location = New System.Drawing.Point(23, 30)
        Me.configHeadingLabel.Name = StringTable.Label22Name
        Me.configHeadingLabel.Size = New System.Drawing.Size(80, 14)
        Me.configHeadingLabel.TabIndex = 66
        Me.configHeadingLabel.Text = StringTable.DeleteAlgorithmKey
        '
        'modeOption3
        '
        Me.modeOption3.AutoSize = True
        Me.modeOption3.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.modeOption3.Location = New System.Drawing.Point(40, 111)
        Me.modeOption3.Name = StringTable.RadioButton3Name
        Me.modeOption3.Size = New System.Drawing.Size(134, 18)
        Me.modeOption3.TabIndex = 60
        Me.modeOption3.Text = StringTable.GostR5073995Method
        Me.modeOption3.UseVisualStyleBackColor = True
        '
        'modeOption4
        '
        Me.modeOption4.AutoSize = True
        Me.modeOption4.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.modeOption4.Location = New System.Drawing.Point(40, 136)
        Me.modeOption4.Name = StringTable.RadioButton4Name
        Me.modeOption4.Size = New System.Drawing.Size(59, 18)
        Me.modeOption4.TabIndex = 61
        Me.modeOption4.Text = StringTable.VsitrMethod
        Me.modeOption4.UseVisualStyleBackColor = True
        '
        'modeOption2
        '
        Me.modeOption2.AutoSize = True
        Me.modeOption2.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.modeOption2.Location = New System.Drawing.Point(40, 86)
        Me.modeOption2.Name = StringTable.RadioButton2Name
        Me.modeOption2.Size = New System.Drawing.Size(119, 18)
        Me.modeOption2.TabIndex = 59
        Me.modeOption2.Text = StringTable.Dod522022MMethod
        Me.modeOption2.UseVisualStyleBackColor = True
        '
        'modeOption6
        '
        Me.modeOption6.AutoSize = True
        Me.modeOption6.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.modeOption6.Location = New System.Drawing.Point(40, 186)
        Me.modeOption6.Name = StringTable.RadioButton6Name
        Me.modeOption6.Size = New System.Drawing.Size(102, 18)
        Me.modeOption6.TabIndex = 63
        Me.modeOption6.Text = StringTable.GutmanMethodLabel
        Me.modeOption6.UseVisualStyleBackColor = True
        '
        'modeOption1
        '
        Me.modeOption1.AutoSize = True
        Me.modeOption1.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.modeOption1.Location = New System.Drawing.Point(40, 61)
        Me.modeOption1.Name = StringTable.RadioButton1Name
        Me.modeOption1.Size = New System.Drawing.Size(96, 18)
        Me.modeOption1.TabIndex = 58
        Me.modeOption1.Text = StringTable.BasicRandomKey
        Me.modeOption1.UseVisualStyleBackColor = True
        '
        'modeOption5
        '
        Me.modeOption5.AutoSize = True
        Me.modeOption5.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.modeOption5.Location = New System.Drawing.Point(40, 161)
        Me.modeOption5.Name = StringTable.RadioButton5Name
        Me.modeOption5.Size = New System.Drawing.Size(141, 18)
        Me.modeOption5.TabIndex = 62
        Me.modeOption5.Text = StringTable.RcmpTssitOpsIiMethod
        Me.modeOption5.UseVisualStyleBackColor = True
        '
        'advancedTabPage
        '
        Me.advancedTabPage.Controls.Add(Me.advancedInfoLabel2)
        Me.advancedTabPage.Controls.Add(Me.levelTrackBar)
        Me.advancedTabPage.Controls.Add(Me.trackValueLabel)
        Me.advancedTabPage.Controls.Add(Me.executionLabel2)
        Me.advancedTabPage.Location = New System.Drawing.Point(4, 24)
        Me.advancedTabPage.Name = StringTable.TabPage3Name
        Me.advancedTabPage.Size = New System.Drawing.Size(375, 307)
        Me.advancedTabPage.TabIndex = 2
        Me.advancedTabPage.Text = StringTable.OverwritesKey
        Me.advancedTabPage.UseVisualStyleBackColor = True
        '
        'advancedInfoLabel2
        '
        Me.advancedInfoLabel2.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.advancedInfoLabel2.Location = New System.Drawing.Point(26, 156)
        Me.advancedInfoLabel2.Name = StringTable.Label21Name
        Me.advancedInfoLabel2.Size = New System.Drawing.Size(321, 132)
        Me.advancedInfoLabel2.TabIndex = 68
        Me.advancedInfoLabel2.Text = StringTable.PassInfoKey
        '
        'levelTrackBar
        '
        Me.levelTrackBar.LargeChange = 1
        Me.levelTrackBar.Location = New System.Drawing.Point(21, 61)
        Me.levelTrackBar.Maximum = 40
        Me.levelTrackBar.Minimum = 1
        Me.levelTrackBar.Name = StringTable.TrackBar1Name
        Me.levelTrackBar.Size = New System.Drawing.Size(326, 45)
        Me.levelTrackBar.TabIndex = 47
        Me.levelTrackBar.Value = 1
        '
        'trackValueLabel
        '
        Me.trackValueLabel.Font = New System.Drawing.Font(StringTable.TahomaFont, 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.trackValueLabel.ForeColor = System.Drawing.Color.DimGray
        Me.trackValueLabel.Location = New System.Drawing.Point(274, 109)
        Me.trackValueLabel.Name = StringTable.Label8Name
        Me.trackValueLabel.Size = New System.Drawing.Size(73, 37)
        Me.trackValueLabel.TabIndex = 48
        Me.trackValueLabel.Text = StringTable.Code40
        Me.trackValueLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'executionLabel2
        '
        Me.executionLabel2.AutoSize = True
        Me.executionLabel2.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.executionLabel2.Location = New System.Drawing.Point(23, 30)
        Me.executionLabel2.Name = StringTable.Label23Name
        Me.executionLabel2.Size = New System.Drawing.Size(105, 14)
        Me.executionLabel2.TabIndex = 67
        Me.executionLabel2.Text = StringTable.OverwritesKey
        '
        'saveSettingsButton
        '
        Me.saveSettingsButton.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.saveSettingsButton.Location = New System.Drawing.Point(230, 395)
        Me.saveSettingsButton.Name = StringTable.Button3Name
        Me.saveSettingsButton.Size = New System.Drawing.Size(180, 38)
        Me.saveSettingsButton.TabIndex = 46
        Me.saveSettingsButton.Text = StringTable.ApplyKey
        Me.saveSettingsButton.UseVisualStyleBackColor = True
        '
        'deletingPanel
        '
        Me.deletingPanel.Controls.Add(Me.threadCountLabel2)
        Me.deletingPanel.Controls.Add(Me.modeValueLabel)
        Me.deletingPanel.Controls.Add(Me.summaryTitleLabel2)
        Me.deletingPanel.Controls.Add(Me.summaryHeadingLabel)
        Me.deletingPanel.Controls.Add(Me.cancelButton)
        Me.deletingPanel.Controls.Add(Me.operationProgressBar)
        Me.deletingPanel.Controls.Add(Me.subheadingLabel)
        Me.deletingPanel.Controls.Add(Me.headingLabel)
        Me.deletingPanel.Location = New System.Drawing.Point(904, 12)
        Me.deletingPanel.Name = StringTable.Panel3DeletingName
        Me.deletingPanel.Size = New System.Drawing.Size(440, 460)
        Me.deletingPanel.TabIndex = 3
        '
        'threadCountLabel2
        '
        Me.threadCountLabel2.AutoSize = True
        Me.threadCountLabel2.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.threadCountLabel2.Location = New System.Drawing.Point(227, 130)
        Me.threadCountLabel2.Name = StringTable.Label12Name
        Me.threadCountLabel2.Size = New System.Drawing.Size(49, 14)
        Me.threadCountLabel2.TabIndex = 55
        Me.threadCountLabel2.Text = StringTable.Label12Name
        '
        'modeValueLabel
        '
        Me.modeValueLabel.AutoSize = True
        Me.modeValueLabel.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.modeValueLabel.Location = New System.Drawing.Point(25, 130)
        Me.modeValueLabel.Name = StringTable.Label11Name
        Me.modeValueLabel.Size = New System.Drawing.Size(49, 14)
        Me.modeValueLabel.TabIndex = 54
        Me.modeValueLabel.Text = StringTable.Label11Name
        '
        'summaryTitleLabel2
        '
        Me.summaryTitleLabel2.AutoSize = True
        Me.summaryTitleLabel2.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.summaryTitleLabel2.Location = New System.Drawing.Point(227, 105)
        Me.summaryTitleLabel2.Name = StringTable.Label10Name
        Me.summaryTitleLabel2.Size = New System.Drawing.Size(105, 14)
        Me.summaryTitleLabel2.TabIndex = 53
        Me.summaryTitleLabel2.Text = StringTable.OverwritesKey
        '
        'summaryHeadingLabel
        '
        Me.summaryHeadingLabel.AutoSize = True
        Me.summaryHeadingLabel.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.summaryHeadingLabel.Location = New System.Drawing.Point(25, 105)
        Me.summaryHeadingLabel.Name = StringTable.Label9Name
        Me.summaryHeadingLabel.Size = New System.Drawing.Size(80, 14)
        Me.summaryHeadingLabel.TabIndex = 52
        Me.summaryHeadingLabel.Text = StringTable.DeleteAlgorithmKey
        '
        'cancelButton
        '
        Me.cancelButton.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cancelButton.Location = New System.Drawing.Point(230, 395)
        Me.cancelButton.Name = StringTable.Button10Name
        Me.cancelButton.Size = New System.Drawing.Size(180, 38)
        Me.cancelButton.TabIndex = 51
        Me.cancelButton.Text = StringTable.StopKey
        Me.cancelButton.UseVisualStyleBackColor = True
        '
        'operationProgressBar
        '
        Me.operationProgressBar.Location = New System.Drawing.Point(-2, 443)
        Me.operationProgressBar.MarqueeAnimationSpeed = 10
        Me.operationProgressBar.Name = StringTable.ProgressBar1Name
        Me.operationProgressBar.Size = New System.Drawing.Size(445, 20)
        Me.operationProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.operationProgressBar.TabIndex = 2
        '
        'subheadingLabel
        '
        Me.subheadingLabel.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.subheadingLabel.Location = New System.Drawing.Point(25, 165)
        Me.subheadingLabel.Name = StringTable.Label2Name
        Me.subheadingLabel.Size = New System.Drawing.Size(385, 210)
        Me.subheadingLabel.TabIndex = 1
        Me.subheadingLabel.Text = StringTable.Label2Name
        '
        'headingLabel
        '
        Me.headingLabel.Font = New System.Drawing.Font(StringTable.FontArial, 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.headingLabel.Location = New System.Drawing.Point(23, 30)
        Me.headingLabel.Name = StringTable.Label1Name
        Me.headingLabel.Size = New System.Drawing.Size(387, 62)
        Me.headingLabel.TabIndex = 0
        Me.headingLabel.Text = StringTable.DeleteInProgressKey
        Me.headingLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'donePanel
        '
        Me.donePanel.Controls.Add(Me.newsLink)
        Me.donePanel.Controls.Add(Me.progressPictureBox)
        Me.donePanel.Controls.Add(Me.openHelpLink)
        Me.donePanel.Controls.Add(Me.summaryValueLabel2)
        Me.donePanel.Controls.Add(Me.modeSummaryLabel)
        Me.donePanel.Controls.Add(Me.filesSummaryHeading2)
        Me.donePanel.Controls.Add(Me.modeSummaryHeading)
        Me.donePanel.Controls.Add(Me.backToStartButton)
        Me.donePanel.Controls.Add(Me.exitButton)
        Me.donePanel.Controls.Add(Me.resultLabel)
        Me.donePanel.Controls.Add(Me.noticeLabel)
        Me.donePanel.Location = New System.Drawing.Point(458, 498)
        Me.donePanel.Name = StringTable.Panel4DoneName
        Me.donePanel.Size = New System.Drawing.Size(440, 460)
        Me.donePanel.TabIndex = 4
        '
        'newsLink
        '
        Me.newsLink.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.newsLink.Location = New System.Drawing.Point(25, 325)
        Me.newsLink.Name = StringTable.NewsLinkKey
        Me.newsLink.Size = New System.Drawing.Size(385, 37)
        Me.newsLink.TabIndex = 71
        Me.newsLink.TabStop = True
        Me.newsLink.Text = StringTable.NewsLinkKey
        Me.newsLink.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'progressPictureBox
        '
        Me.progressPictureBox.Location = New System.Drawing.Point(360, 30)
        Me.progressPictureBox.Name = StringTable.PictureBox2Name
        Me.progressPictureBox.Size = New System.Drawing.Size(50, 50)
        Me.progressPictureBox.TabIndex = 70
        Me.progressPictureBox.TabStop = False
        '
        'openHelpLink
        '
        Me.openHelpLink.AutoSize = True
        Me.openHelpLink.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.openHelpLink.Location = New System.Drawing.Point(25, 370)
        Me.openHelpLink.Name = StringTable.LinkLabel4Name
        Me.openHelpLink.Size = New System.Drawing.Size(116, 15)
        Me.openHelpLink.TabIndex = 69
        Me.openHelpLink.TabStop = True
        Me.openHelpLink.Text = StringTable.LinkToPrevRestKey
        '
        'summaryValueLabel2
        '
        Me.summaryValueLabel2.AutoSize = True
        Me.summaryValueLabel2.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.summaryValueLabel2.Location = New System.Drawing.Point(227, 130)
        Me.summaryValueLabel2.Name = StringTable.Label17Name
        Me.summaryValueLabel2.Size = New System.Drawing.Size(49, 14)
        Me.summaryValueLabel2.TabIndex = 59
        Me.summaryValueLabel2.Text = StringTable.Label17Name
        '
        'modeSummaryLabel
        '
        Me.modeSummaryLabel.AutoSize = True
        Me.modeSummaryLabel.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.modeSummaryLabel.Location = New System.Drawing.Point(25, 130)
        Me.modeSummaryLabel.Name = StringTable.Label18Name
        Me.modeSummaryLabel.Size = New System.Drawing.Size(49, 14)
        Me.modeSummaryLabel.TabIndex = 58
        Me.modeSummaryLabel.Text = StringTable.Label18Name
        '
        'filesSummaryHeading2
        '
        Me.filesSummaryHeading2.AutoSize = True
        Me.filesSummaryHeading2.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.filesSummaryHeading2.Location = New System.Drawing.Point(227, 105)
        Me.filesSummaryHeading2.Name = StringTable.Label19Name
        Me.filesSummaryHeading2.Size = New System.Drawing.Size(105, 14)
        Me.filesSummaryHeading2.TabIndex = 57
        Me.filesSummaryHeading2.Text = StringTable.OverwritesKey
        '
        'modeSummaryHeading
        '
        Me.modeSummaryHeading.AutoSize = True
        Me.modeSummaryHeading.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.modeSummaryHeading.Location = New System.Drawing.Point(25, 105)
        Me.modeSummaryHeading.Name = StringTable.Label20Name
        Me.modeSummaryHeading.Size = New System.Drawing.Size(80, 14)
        Me.modeSummaryHeading.TabIndex = 56
        Me.modeSummaryHeading.Text = StringTable.DeleteAlgorithmKey
        '
        'backToStartButton
        '
        Me.backToStartButton.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.backToStartButton.Location = New System.Drawing.Point(25, 395)
        Me.backToStartButton.Name = StringTable.Button9Name
        Me.backToStartButton.Size = New System.Drawing.Size(180, 38)
        Me.backToStartButton.TabIndex = 50
        Me.backToStartButton.Text = StringTable.GoBackKey
        Me.backToStartButton.UseVisualStyleBackColor = True
        '
        'exitButton
        '
        Me.exitButton.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.exitButton.Location = New System.Drawing.Point(230, 395)
        Me.exitButton.Name = StringTable.Button8Name
        Me.exitButton.Size = New System.Drawing.Size(180, 38)
        Me.exitButton.TabIndex = 48
        Me.exitButton.Text = StringTable.ByeByeKey
        Me.exitButton.UseVisualStyleBackColor = True
        '
        'resultLabel
        '
        Me.resultLabel.Font = New System.Drawing.Font(StringTable.TahomaFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.resultLabel.Location = New System.Drawing.Point(25, 165)
        Me.resultLabel.Name = StringTable.Label3Name
        Me.resultLabel.Size = New System.Drawing.Size(385, 158)
        Me.resultLabel.TabIndex = 1
        Me.resultLabel.Text = StringTable.Label3Name
        '
        'noticeLabel
        '
        Me.noticeLabel.Font = New System.Drawing.Font(StringTable.FontArial, 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.noticeLabel.Location = New System.Drawing.Point(23, 30)
        Me.noticeLabel.Name = StringTable.Label4Name
        Me.noticeLabel.Size = New System.Drawing.Size(309, 62)
        Me.noticeLabel.TabIndex = 0
        Me.noticeLabel.Text = StringTable.DoneKey
        Me.noticeLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tutorialPanel
        '
        Me.tutorialPanel.Controls.Add(Me.statusPictureBox)
        Me.tutorialPanel.Controls.Add(Me.descriptionLabel)
        Me.tutorialPanel.Controls.Add(Me.tutorialHeadingLabel)
        Me.tutorialPanel.Controls.Add(Me.previousStepButton)
        Me.tutorialPanel.Controls.Add(Me.nextStepButton2)
        Me.tutorialPanel.Location = New System.Drawing.Point(12, 498)
        Me.tutorialPanel.Name = StringTable.PanelTutorialName
        Me.tutorialPanel.Size = New System.Drawing.Size(440, 460)
        Me.tutorialPanel.TabIndex = 5
        '
        'statusPictureBox
        '
        Me.statusPictureBox.Location = New System.Drawing.Point(25, 165)
        Me.statusPictureBox.Name = StringTable.PictureBox1Name
        Me.statusPictureBox.Size = New System.Drawing.Size(385, 210)
        Me.statusPictureBox.TabIndex = 44
        Me.statusPictureBox.TabStop = False
        '
        'descriptionLabel
        '
        Me.descriptionLabel.Font = New System.Drawing.Font(StringTable.TahomaFont, 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.descriptionLabel.Location = New System.Drawing.Point(24, 65)
        Me.descriptionLabel.Name = StringTable.Label6Name
        Me.descriptionLabel.Size = New System.Drawing.Size(390, 70)
        Me.descriptionLabel.TabIndex = 43
        Me.descriptionLabel.Text = StringTable.Label6Name
        Me.descriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tutorialHeadingLabel
        '
        Me.tutorialHeadingLabel.Font = New System.Drawing.Font(StringTable.FontArial, 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tutorialHeadingLabel.Location = New System.Drawing.Point(3, 5)
        Me.tutorialHeadingLabel.Name = StringTable.Label5Name
        Me.tutorialHeadingLabel.Size = New System.Drawing.Size(434, 50)
        Me.tutorialHeadingLabel.TabIndex = 42
        Me.tutorialHeadingLabel.Text = StringTable.HowToUseKey
        Me.tutorialHeadingLabel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'previousStepButton
        '
        Me.previousStepButton.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.previousStepButton.Location = New System.Drawing.Point(25, 395)
        Me.previousStepButton.Name = StringTable.Button6Name
        Me.previousStepButton.Size = New System.Drawing.Size(180, 38)
        Me.previousStepButton.TabIndex = 2
        Me.previousStepButton.Text = StringTable.GoBackKey
        Me.previousStepButton.UseVisualStyleBackColor = True
        '
        'nextStepButton2
        '
        Me.nextStepButton2.Font = New System.Drawing.Font(StringTable.FontArial, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.nextStepButton2.Location = New System.Drawing.Point(230, 395)
        Me.nextStepButton2.Name = StringTable.Button4Name
        Me.nextStepButton2.Size = New System.Drawing.Size(180, 38)
        Me.nextStepButton2.TabIndex = 1
        Me.nextStepButton2.Text = StringTable.NextKey
        Me.nextStepButton2.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(493, 487)
        Me.Controls.Add(Me.tutorialPanel)
        Me.Controls.Add(Me.donePanel)
        Me.Controls.Add(Me.deletingPanel)
        Me.Controls.Add(Me.settingsPanel)
        Me.Controls.Add(Me.dropPanel)
        Me.Font = New System.Drawing.Font(StringTable.TahomaFont, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable.StartFormName
        Me.Text = StringTable.Form1Name
        Me.dropPanel.ResumeLayout(False)
        Me.settingsPanel.ResumeLayout(False)
        Me.mainTabControl2.ResumeLayout(False)
        Me.optionsTabPage.ResumeLayout(False)
        Me.optionsTabPage.PerformLayout()
        Me.modesTabPage2.ResumeLayout(False)
        Me.modesTabPage2.PerformLayout()
        Me.advancedTabPage.ResumeLayout(False)
        Me.advancedTabPage.PerformLayout()
        CType(Me.levelTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.deletingPanel.ResumeLayout(False)
        Me.deletingPanel.PerformLayout()
        Me.donePanel.ResumeLayout(False)
        Me.donePanel.PerformLayout()
        CType(Me.progressPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tutorialPanel.ResumeLayout(False)
        CType(Me.statusPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dropPanel As System.Windows.Forms.Panel
    Friend WithEvents startButton As System.Windows.Forms.Button
    Friend WithEvents fileList As System.Windows.Forms.CheckedListBox
    Friend WithEvents dropStatusLabel As System.Windows.Forms.Label
    Friend WithEvents settingsNavButton As System.Windows.Forms.Button
    Friend WithEvents settingsPanel As System.Windows.Forms.Panel
    Friend WithEvents saveSettingsButton As System.Windows.Forms.Button
    Friend WithEvents trackValueLabel As System.Windows.Forms.Label
    Friend WithEvents levelTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents deletingPanel As System.Windows.Forms.Panel
    Friend WithEvents headingLabel As System.Windows.Forms.Label
    Friend WithEvents subheadingLabel As System.Windows.Forms.Label
    Friend WithEvents donePanel As System.Windows.Forms.Panel
    Friend WithEvents exitButton As System.Windows.Forms.Button
    Friend WithEvents resultLabel As System.Windows.Forms.Label
    Friend WithEvents noticeLabel As System.Windows.Forms.Label
    Friend WithEvents shutdownCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents operationProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents backToStartButton As System.Windows.Forms.Button
    Friend WithEvents cancelButton As System.Windows.Forms.Button
    Friend WithEvents startupCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents modeOption1 As System.Windows.Forms.RadioButton
    Friend WithEvents modeOption2 As System.Windows.Forms.RadioButton
    Friend WithEvents modeOption6 As System.Windows.Forms.RadioButton
    Friend WithEvents modeOption3 As System.Windows.Forms.RadioButton
    Friend WithEvents modeOption5 As System.Windows.Forms.RadioButton
    Friend WithEvents modeOption4 As System.Windows.Forms.RadioButton
    Friend WithEvents browseFolderLink As System.Windows.Forms.LinkLabel
    Friend WithEvents browseFilesLink As System.Windows.Forms.LinkLabel
    Friend WithEvents tutorialPanel As System.Windows.Forms.Panel
    Friend WithEvents statusPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents descriptionLabel As System.Windows.Forms.Label
    Friend WithEvents tutorialHeadingLabel As System.Windows.Forms.Label
    Friend WithEvents previousStepButton As System.Windows.Forms.Button
    Friend WithEvents nextStepButton2 As System.Windows.Forms.Button
    Friend WithEvents tutorialLink As System.Windows.Forms.LinkLabel
    Friend WithEvents threadCountLabel2 As System.Windows.Forms.Label
    Friend WithEvents modeValueLabel As System.Windows.Forms.Label
    Friend WithEvents summaryTitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents summaryHeadingLabel As System.Windows.Forms.Label
    Friend WithEvents summaryValueLabel2 As System.Windows.Forms.Label
    Friend WithEvents modeSummaryLabel As System.Windows.Forms.Label
    Friend WithEvents filesSummaryHeading2 As System.Windows.Forms.Label
    Friend WithEvents modeSummaryHeading As System.Windows.Forms.Label
    Friend WithEvents executionLabel2 As System.Windows.Forms.Label
    Friend WithEvents configHeadingLabel As System.Windows.Forms.Label
    Friend WithEvents mainTabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents optionsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents modesTabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents advancedTabPage As System.Windows.Forms.TabPage
    Friend WithEvents advancedInfoLabel2 As System.Windows.Forms.Label
    Friend WithEvents openHelpLink As System.Windows.Forms.LinkLabel
    Friend WithEvents progressPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents newsLink As System.Windows.Forms.LinkLabel
End Class
