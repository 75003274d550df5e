<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ApplicationMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ApplicationMain))
        Me.consoleView = New System.Windows.Forms.GroupBox()
        Me.Output = New System.Windows.Forms.TextBox()
        Me.contextOutput = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyOutputToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearOutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeTextColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhiteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DarkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.webPageGroup = New System.Windows.Forms.GroupBox()
        Me.functionGetHTML = New System.Windows.Forms.Button()
        Me.pageURL = New System.Windows.Forms.TextBox()
        Me.versionTitle = New System.Windows.Forms.Label()
        Me.copyToClipboard = New System.Windows.Forms.Button()
        Me.checkNewsState = New System.Windows.Forms.Timer(Me.components)
        Me.taskIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.applicationContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ApplicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeBackColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DarkToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhiteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewsAPIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZenlerioAPIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadNewestVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.webPageZenlerioContext = New System.Windows.Forms.ToolStripMenuItem()
        Me.FastGetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YouTubeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoogleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstagramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmazonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextColorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhiteToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewestGetPageHTMLVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.consoleView.SuspendLayout()
        Me.contextOutput.SuspendLayout()
        Me.webPageGroup.SuspendLayout()
        Me.applicationContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'consoleView
        '
        Me.consoleView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.consoleView.AutoSize = True
        Me.consoleView.Controls.Add(Me.Output)
        Me.consoleView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.consoleView.Location = New System.Drawing.Point(20, 140)
        Me.consoleView.Name = "consoleView"
        Me.consoleView.Size = New System.Drawing.Size(760, 260)
        Me.consoleView.TabIndex = 0
        Me.consoleView.TabStop = False
        Me.consoleView.Text = "Console"
        '
        'Output
        '
        Me.Output.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Output.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.Output.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Output.ContextMenuStrip = Me.contextOutput
        Me.Output.ForeColor = System.Drawing.Color.Lime
        Me.Output.Location = New System.Drawing.Point(20, 40)
        Me.Output.Multiline = True
        Me.Output.Name = "Output"
        Me.Output.ReadOnly = True
        Me.Output.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Output.Size = New System.Drawing.Size(720, 200)
        Me.Output.TabIndex = 0
        Me.Output.Text = "Status: Waiting for user input."
        '
        'contextOutput
        '
        Me.contextOutput.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutputToolStripMenuItem, Me.ClearOutputToolStripMenuItem, Me.ChangeTextColorToolStripMenuItem, Me.InfoToolStripMenuItem, Me.BackColorToolStripMenuItem})
        Me.contextOutput.Name = "contextOutput"
        Me.contextOutput.Size = New System.Drawing.Size(179, 114)
        Me.contextOutput.Text = "Options."
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyOutputToClipboardToolStripMenuItem})
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.OutputToolStripMenuItem.Text = "Output"
        '
        'CopyOutputToClipboardToolStripMenuItem
        '
        Me.CopyOutputToClipboardToolStripMenuItem.Name = "CopyOutputToClipboardToolStripMenuItem"
        Me.CopyOutputToClipboardToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.CopyOutputToClipboardToolStripMenuItem.Text = "Copy Output to clipboard."
        '
        'ClearOutputToolStripMenuItem
        '
        Me.ClearOutputToolStripMenuItem.Name = "ClearOutputToolStripMenuItem"
        Me.ClearOutputToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ClearOutputToolStripMenuItem.Text = "Clear Output."
        '
        'ChangeTextColorToolStripMenuItem
        '
        Me.ChangeTextColorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GreenToolStripMenuItem, Me.BlueToolStripMenuItem, Me.RedToolStripMenuItem, Me.WhiteToolStripMenuItem})
        Me.ChangeTextColorToolStripMenuItem.Name = "ChangeTextColorToolStripMenuItem"
        Me.ChangeTextColorToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ChangeTextColorToolStripMenuItem.Text = "Change Text Color."
        '
        'GreenToolStripMenuItem
        '
        Me.GreenToolStripMenuItem.Name = "GreenToolStripMenuItem"
        Me.GreenToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.GreenToolStripMenuItem.Text = "Green"
        '
        'BlueToolStripMenuItem
        '
        Me.BlueToolStripMenuItem.Name = "BlueToolStripMenuItem"
        Me.BlueToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.BlueToolStripMenuItem.Text = "Blue"
        '
        'RedToolStripMenuItem
        '
        Me.RedToolStripMenuItem.Name = "RedToolStripMenuItem"
        Me.RedToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.RedToolStripMenuItem.Text = "Red"
        '
        'WhiteToolStripMenuItem
        '
        Me.WhiteToolStripMenuItem.Name = "WhiteToolStripMenuItem"
        Me.WhiteToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.WhiteToolStripMenuItem.Text = "White"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.InfoToolStripMenuItem.Text = "Info?"
        '
        'BackColorToolStripMenuItem
        '
        Me.BackColorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WhiteToolStripMenuItem1, Me.DarkToolStripMenuItem, Me.BlackToolStripMenuItem, Me.RedToolStripMenuItem1})
        Me.BackColorToolStripMenuItem.Name = "BackColorToolStripMenuItem"
        Me.BackColorToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.BackColorToolStripMenuItem.Text = "Change Back Color."
        '
        'WhiteToolStripMenuItem1
        '
        Me.WhiteToolStripMenuItem1.Name = "WhiteToolStripMenuItem1"
        Me.WhiteToolStripMenuItem1.Size = New System.Drawing.Size(105, 22)
        Me.WhiteToolStripMenuItem1.Text = "White"
        '
        'DarkToolStripMenuItem
        '
        Me.DarkToolStripMenuItem.Name = "DarkToolStripMenuItem"
        Me.DarkToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.DarkToolStripMenuItem.Text = "Dark"
        '
        'BlackToolStripMenuItem
        '
        Me.BlackToolStripMenuItem.Name = "BlackToolStripMenuItem"
        Me.BlackToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.BlackToolStripMenuItem.Text = "Black"
        '
        'RedToolStripMenuItem1
        '
        Me.RedToolStripMenuItem1.Name = "RedToolStripMenuItem1"
        Me.RedToolStripMenuItem1.Size = New System.Drawing.Size(105, 22)
        Me.RedToolStripMenuItem1.Text = "Red"
        '
        'webPageGroup
        '
        Me.webPageGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.webPageGroup.AutoSize = True
        Me.webPageGroup.Controls.Add(Me.functionGetHTML)
        Me.webPageGroup.Controls.Add(Me.pageURL)
        Me.webPageGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.webPageGroup.Location = New System.Drawing.Point(20, 20)
        Me.webPageGroup.Name = "webPageGroup"
        Me.webPageGroup.Size = New System.Drawing.Size(760, 83)
        Me.webPageGroup.TabIndex = 1
        Me.webPageGroup.TabStop = False
        Me.webPageGroup.Text = "Webpage"
        '
        'functionGetHTML
        '
        Me.functionGetHTML.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.functionGetHTML.Cursor = System.Windows.Forms.Cursors.Hand
        Me.functionGetHTML.Location = New System.Drawing.Point(620, 40)
        Me.functionGetHTML.Name = "functionGetHTML"
        Me.functionGetHTML.Size = New System.Drawing.Size(120, 23)
        Me.functionGetHTML.TabIndex = 2
        Me.functionGetHTML.Text = "Get HTML."
        Me.functionGetHTML.UseVisualStyleBackColor = True
        '
        'pageURL
        '
        Me.pageURL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pageURL.Location = New System.Drawing.Point(20, 40)
        Me.pageURL.Name = "pageURL"
        Me.pageURL.Size = New System.Drawing.Size(580, 21)
        Me.pageURL.TabIndex = 0
        '
        'versionTitle
        '
        Me.versionTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.versionTitle.AutoSize = True
        Me.versionTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.versionTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.versionTitle.Location = New System.Drawing.Point(20, 420)
        Me.versionTitle.Name = "versionTitle"
        Me.versionTitle.Size = New System.Drawing.Size(187, 13)
        Me.versionTitle.TabIndex = 2
        Me.versionTitle.Text = "v.8.4.1.9 getPageHTML by jdoe."
        '
        'copyToClipboard
        '
        Me.copyToClipboard.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.copyToClipboard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.copyToClipboard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.copyToClipboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.copyToClipboard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.copyToClipboard.Location = New System.Drawing.Point(20, 110)
        Me.copyToClipboard.Name = "copyToClipboard"
        Me.copyToClipboard.Size = New System.Drawing.Size(760, 30)
        Me.copyToClipboard.TabIndex = 3
        Me.copyToClipboard.Text = "Copy."
        Me.copyToClipboard.UseVisualStyleBackColor = True
        Me.copyToClipboard.Visible = False
        '
        'checkNewsState
        '
        Me.checkNewsState.Enabled = True
        Me.checkNewsState.Interval = 1000
        '
        'taskIcon
        '
        Me.taskIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.taskIcon.BalloonTipText = "getPageHTML - API connected to https://news.example/programs/getpagehtml/api.xml"
        Me.taskIcon.BalloonTipTitle = "getPageHTML - Get HTML Code of Pages."
        Me.taskIcon.ContextMenuStrip = Me.applicationContext
        Me.taskIcon.Icon = CType(resources.GetObject("taskIcon.Icon"), System.Drawing.Icon)
        Me.taskIcon.Text = "getPageHTML."
        Me.taskIcon.Visible = True
        '
        'applicationContext
        '
        Me.applicationContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApplicationToolStripMenuItem})
        Me.applicationContext.Name = "applicationContext"
        Me.applicationContext.Size = New System.Drawing.Size(181, 48)
        '
        'ApplicationToolStripMenuItem
        '
        Me.ApplicationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem, Me.ChangeBackColorToolStripMenuItem, Me.NewsAPIToolStripMenuItem, Me.DownloadNewestVersionToolStripMenuItem, Me.FastGetToolStripMenuItem, Me.TextColorsToolStripMenuItem})
        Me.ApplicationToolStripMenuItem.Name = "ApplicationToolStripMenuItem"
        Me.ApplicationToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ApplicationToolStripMenuItem.Text = "Application"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ChangeBackColorToolStripMenuItem
        '
        Me.ChangeBackColorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DarkToolStripMenuItem1, Me.BlackToolStripMenuItem1, Me.WhiteToolStripMenuItem2, Me.RedToolStripMenuItem2})
        Me.ChangeBackColorToolStripMenuItem.Name = "ChangeBackColorToolStripMenuItem"
        Me.ChangeBackColorToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ChangeBackColorToolStripMenuItem.Text = "Change Back Color."
        '
        'DarkToolStripMenuItem1
        '
        Me.DarkToolStripMenuItem1.Name = "DarkToolStripMenuItem1"
        Me.DarkToolStripMenuItem1.Size = New System.Drawing.Size(105, 22)
        Me.DarkToolStripMenuItem1.Text = "Dark"
        '
        'BlackToolStripMenuItem1
        '
        Me.BlackToolStripMenuItem1.Name = "BlackToolStripMenuItem1"
        Me.BlackToolStripMenuItem1.Size = New System.Drawing.Size(105, 22)
        Me.BlackToolStripMenuItem1.Text = "Black"
        '
        'WhiteToolStripMenuItem2
        '
        Me.WhiteToolStripMenuItem2.Name = "WhiteToolStripMenuItem2"
        Me.WhiteToolStripMenuItem2.Size = New System.Drawing.Size(105, 22)
        Me.WhiteToolStripMenuItem2.Text = "White"
        '
        'RedToolStripMenuItem2
        '
        Me.RedToolStripMenuItem2.Name = "RedToolStripMenuItem2"
        Me.RedToolStripMenuItem2.Size = New System.Drawing.Size(105, 22)
        Me.RedToolStripMenuItem2.Text = "Red"
        '
        'NewsAPIToolStripMenuItem
        '
        Me.NewsAPIToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZenlerioAPIToolStripMenuItem})
        Me.NewsAPIToolStripMenuItem.Name = "NewsAPIToolStripMenuItem"
        Me.NewsAPIToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.NewsAPIToolStripMenuItem.Text = "News API."
        '
        'ZenlerioAPIToolStripMenuItem
        '
        Me.ZenlerioAPIToolStripMenuItem.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ZenlerioAPIToolStripMenuItem.Name = "ZenlerioAPIToolStripMenuItem"
        Me.ZenlerioAPIToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ZenlerioAPIToolStripMenuItem.Text = "jdoe API."
        '
        'DownloadNewestVersionToolStripMenuItem
        '
        Me.DownloadNewestVersionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.webPageZenlerioContext, Me.NewestGetPageHTMLVersionToolStripMenuItem})
        Me.DownloadNewestVersionToolStripMenuItem.Name = "DownloadNewestVersionToolStripMenuItem"
        Me.DownloadNewestVersionToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.DownloadNewestVersionToolStripMenuItem.Text = "Download newest Version."
        '
        'webPageZenlerioContext
        '
        Me.webPageZenlerioContext.ForeColor = System.Drawing.Color.Lime
        Me.webPageZenlerioContext.Name = "webPageZenlerioContext"
        Me.webPageZenlerioContext.Size = New System.Drawing.Size(263, 22)
        Me.webPageZenlerioContext.Text = "https://homepage.example"
        '
        'FastGetToolStripMenuItem
        '
        Me.FastGetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YouTubeToolStripMenuItem, Me.GoogleToolStripMenuItem, Me.InstagramToolStripMenuItem, Me.AmazonToolStripMenuItem})
        Me.FastGetToolStripMenuItem.Name = "FastGetToolStripMenuItem"
        Me.FastGetToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.FastGetToolStripMenuItem.Text = "Fast get."
        '
        'YouTubeToolStripMenuItem
        '
        Me.YouTubeToolStripMenuItem.Name = "YouTubeToolStripMenuItem"
        Me.YouTubeToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.YouTubeToolStripMenuItem.Text = "YouTube"
        '
        'GoogleToolStripMenuItem
        '
        Me.GoogleToolStripMenuItem.Name = "GoogleToolStripMenuItem"
        Me.GoogleToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.GoogleToolStripMenuItem.Text = "Google"
        '
        'InstagramToolStripMenuItem
        '
        Me.InstagramToolStripMenuItem.Name = "InstagramToolStripMenuItem"
        Me.InstagramToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.InstagramToolStripMenuItem.Text = "Instagram"
        '
        'AmazonToolStripMenuItem
        '
        Me.AmazonToolStripMenuItem.Name = "AmazonToolStripMenuItem"
        Me.AmazonToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.AmazonToolStripMenuItem.Text = "Amazon"
        '
        'TextColorsToolStripMenuItem
        '
        Me.TextColorsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WhiteToolStripMenuItem3, Me.BlackToolStripMenuItem2})
        Me.TextColorsToolStripMenuItem.Name = "TextColorsToolStripMenuItem"
        Me.TextColorsToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.TextColorsToolStripMenuItem.Text = "Text Colors."
        '
        'WhiteToolStripMenuItem3
        '
        Me.WhiteToolStripMenuItem3.Name = "WhiteToolStripMenuItem3"
        Me.WhiteToolStripMenuItem3.Size = New System.Drawing.Size(105, 22)
        Me.WhiteToolStripMenuItem3.Text = "White"
        '
        'BlackToolStripMenuItem2
        '
        Me.BlackToolStripMenuItem2.Name = "BlackToolStripMenuItem2"
        Me.BlackToolStripMenuItem2.Size = New System.Drawing.Size(105, 22)
        Me.BlackToolStripMenuItem2.Text = "Black"
        '
        'NewestGetPageHTMLVersionToolStripMenuItem
        '
        Me.NewestGetPageHTMLVersionToolStripMenuItem.ForeColor = System.Drawing.Color.DodgerBlue
        Me.NewestGetPageHTMLVersionToolStripMenuItem.Name = "NewestGetPageHTMLVersionToolStripMenuItem"
        Me.NewestGetPageHTMLVersionToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.NewestGetPageHTMLVersionToolStripMenuItem.Text = "Newest getPageHTML Version."
        '
        'ApplicationMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 451)
        Me.ContextMenuStrip = Me.applicationContext
        Me.Controls.Add(Me.copyToClipboard)
        Me.Controls.Add(Me.versionTitle)
        Me.Controls.Add(Me.webPageGroup)
        Me.Controls.Add(Me.consoleView)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 560)
        Me.MinimumSize = New System.Drawing.Size(360, 245)
        Me.Name = "ApplicationMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "getPageHTML - Get HTML."
        Me.consoleView.ResumeLayout(False)
        Me.consoleView.PerformLayout()
        Me.contextOutput.ResumeLayout(False)
        Me.webPageGroup.ResumeLayout(False)
        Me.webPageGroup.PerformLayout()
        Me.applicationContext.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents consoleView As GroupBox
    Friend WithEvents Output As TextBox
    Friend WithEvents webPageGroup As GroupBox
    Friend WithEvents pageURL As TextBox
    Friend WithEvents functionGetHTML As Button
    Friend WithEvents versionTitle As Label
    Friend WithEvents copyToClipboard As Button
    Friend WithEvents checkNewsState As Timer
    Friend WithEvents contextOutput As ContextMenuStrip
    Friend WithEvents OutputToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopyOutputToClipboardToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClearOutputToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ChangeTextColorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GreenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BlueToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WhiteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackColorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WhiteToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DarkToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BlackToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RedToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents taskIcon As NotifyIcon
    Friend WithEvents applicationContext As ContextMenuStrip
    Friend WithEvents ApplicationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ChangeBackColorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DarkToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents BlackToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents WhiteToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents RedToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents NewsAPIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ZenlerioAPIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DownloadNewestVersionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FastGetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents YouTubeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GoogleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InstagramToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AmazonToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents webPageZenlerioContext As ToolStripMenuItem
    Friend WithEvents TextColorsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WhiteToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents BlackToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents NewestGetPageHTMLVersionToolStripMenuItem As ToolStripMenuItem
End Class
