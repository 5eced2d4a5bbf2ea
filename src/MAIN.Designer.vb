<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MAIN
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAIN))
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.Button_ChooseLocations = New System.Windows.Forms.ToolStripSplitButton
        Me.ChooseLocationScanNowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Button_DeleteChecked = New System.Windows.Forms.ToolStripButton
        Me.Button_ScanNow = New System.Windows.Forms.ToolStripButton
        Me.Button_OptionDropdown = New System.Windows.Forms.ToolStripDropDownButton
        Me.ExclusionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IgnoredItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button_CancelScan = New System.Windows.Forms.ToolStripButton
        Me.Button_NewScan = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label3 = New System.Windows.Forms.Label
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ListMenuButton = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SystemFoldersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HiddenFoldersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox
        Me.DeselectuncheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AllToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.SystemFoldersToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HiddenFoldersToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripTextBox6 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripTextBox5 = New System.Windows.Forms.ToolStripTextBox
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SystemFoldersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HiddenFoldersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ReverifyEmptinessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.RCMenu_Single = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenInExplorerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExcludeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExcludeEditedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.RemovefromResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RCMenu_Multiple = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CheckSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UncheckSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.RemoveSelectedfromResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExcludeSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ListMenuButton.SuspendLayout()
        Me.RCMenu_Single.SuspendLayout()
        Me.RCMenu_Multiple.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(565, 126)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Folder Path"
        Me.ColumnHeader1.Width = 480
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "eye.png")
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 20)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(561, 91)
        Me.WebBrowser1.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.WebBrowser1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(565, 115)
        Me.Panel1.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label2.Location = New System.Drawing.Point(22, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(506, 28)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Folder does not exist anymore."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(2)
        Me.Label1.Size = New System.Drawing.Size(561, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "No folder selected..."
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button_ChooseLocations, Me.ToolStripSeparator3, Me.ToolStripButton5, Me.ToolStripSeparator2, Me.Button_DeleteChecked, Me.Button_ScanNow, Me.Button_OptionDropdown, Me.Button_CancelScan, Me.Button_NewScan})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(2, 0, 1, 0)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(589, 25)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Button_ChooseLocations
        '
        Me.Button_ChooseLocations.AutoToolTip = False
        Me.Button_ChooseLocations.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChooseLocationScanNowToolStripMenuItem})
        Me.Button_ChooseLocations.Image = My.Resources.Resources.folder
        Me.Button_ChooseLocations.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_ChooseLocations.Name = "Button_ChooseLocations"
        Me.Button_ChooseLocations.Size = New System.Drawing.Size(131, 22)
        Me.Button_ChooseLocations.Text = "Choose Location(s)"
        Me.Button_ChooseLocations.ToolTipText = "Access the scan location manager. Optionally, click and hold on" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the rightmost part of the bu" & _
            "tton to immediately browse and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "scan."
        '
        'ChooseLocationScanNowToolStripMenuItem
        '
        Me.ChooseLocationScanNowToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.ChooseLocationScanNowToolStripMenuItem.Name = "ChooseLocationScanNowToolStripMenuItem"
        Me.ChooseLocationScanNowToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ChooseLocationScanNowToolStripMenuItem.Text = "Choose Location + Scan Now!"
        Me.ChooseLocationScanNowToolStripMenuItem.ToolTipText = resources.GetString("ChooseLocationScanNowToolStripMenuItem.ToolTipText")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton5.AutoToolTip = False
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton5.Text = "About"
        Me.ToolStripButton5.ToolTipText = "View information about Fast Empty Folder Finder."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Button_DeleteChecked
        '
        Me.Button_DeleteChecked.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Button_DeleteChecked.AutoToolTip = False
        Me.Button_DeleteChecked.Enabled = False
        Me.Button_DeleteChecked.Image = My.Resources.Resources.bin_closed
        Me.Button_DeleteChecked.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_DeleteChecked.Name = "Button_DeleteChecked"
        Me.Button_DeleteChecked.Size = New System.Drawing.Size(102, 22)
        Me.Button_DeleteChecked.Text = "Delete Checked"
        Me.Button_DeleteChecked.ToolTipText = "Delete (recycle) the checked folders."
        '
        'Button_ScanNow
        '
        Me.Button_ScanNow.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Button_ScanNow.AutoToolTip = False
        Me.Button_ScanNow.Image = My.Resources.Resources.find
        Me.Button_ScanNow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_ScanNow.Name = "Button_ScanNow"
        Me.Button_ScanNow.Size = New System.Drawing.Size(78, 22)
        Me.Button_ScanNow.Text = "Scan Now!"
        '
        'Button_OptionDropdown
        '
        Me.Button_OptionDropdown.AutoToolTip = False
        Me.Button_OptionDropdown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExclusionsToolStripMenuItem, Me.IgnoredItemsToolStripMenuItem})
        Me.Button_OptionDropdown.Image = My.Resources.Resources.cog
        Me.Button_OptionDropdown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_OptionDropdown.Name = "Button_OptionDropdown"
        Me.Button_OptionDropdown.Size = New System.Drawing.Size(73, 22)
        Me.Button_OptionDropdown.Text = "Options"
        '
        'ExclusionsToolStripMenuItem
        '
        Me.ExclusionsToolStripMenuItem.Image = My.Resources.Resources.safe
        Me.ExclusionsToolStripMenuItem.Name = "ExclusionsToolStripMenuItem"
        Me.ExclusionsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExclusionsToolStripMenuItem.Text = "Exclusions"
        '
        'IgnoredItemsToolStripMenuItem
        '
        Me.IgnoredItemsToolStripMenuItem.Image = My.Resources.Resources.layer_treansparent
        Me.IgnoredItemsToolStripMenuItem.Name = "IgnoredItemsToolStripMenuItem"
        Me.IgnoredItemsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.IgnoredItemsToolStripMenuItem.Text = "Ignored Items"
        '
        'Button_CancelScan
        '
        Me.Button_CancelScan.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Button_CancelScan.AutoToolTip = False
        Me.Button_CancelScan.Image = My.Resources.Resources.cancel
        Me.Button_CancelScan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_CancelScan.Name = "Button_CancelScan"
        Me.Button_CancelScan.Size = New System.Drawing.Size(85, 22)
        Me.Button_CancelScan.Text = "Cancel Scan"
        Me.Button_CancelScan.Visible = False
        '
        'Button_NewScan
        '
        Me.Button_NewScan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Button_NewScan.Image = CType(resources.GetObject("Button_NewScan.Image"), System.Drawing.Image)
        Me.Button_NewScan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_NewScan.Name = "Button_NewScan"
        Me.Button_NewScan.Size = New System.Drawing.Size(58, 22)
        Me.Button_NewScan.Text = "New Scan"
        Me.Button_NewScan.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 286)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(589, 22)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.AutoSize = False
        Me.ToolStripProgressBar1.Enabled = False
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(300, 16)
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ToolStripProgressBar1.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(643, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "System Folder"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripStatusLabel2.Visible = False
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel3.Text = "Hidden Folder"
        Me.ToolStripStatusLabel3.Visible = False
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(82, 17)
        Me.ToolStripStatusLabel4.Text = "Archived Folder"
        Me.ToolStripStatusLabel4.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(24, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(565, 261)
        Me.SplitContainer1.SplitterDistance = 126
        Me.SplitContainer1.SplitterWidth = 20
        Me.SplitContainer1.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label3.Location = New System.Drawing.Point(24, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(506, 28)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Checking for empty folders, and loading results..."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton6, Me.ToolStripButton7})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip2.Size = New System.Drawing.Size(24, 261)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.AutoToolTip = False
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = My.Resources.Resources.text_list_bullets
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Padding = New System.Windows.Forms.Padding(0, 16, 0, 0)
        Me.ToolStripButton6.Size = New System.Drawing.Size(21, 36)
        Me.ToolStripButton6.Text = "ToolStripButton6"
        Me.ToolStripButton6.ToolTipText = "Advanced options for the results list."
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.AutoToolTip = False
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = My.Resources.Resources.layout_join_vertical
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(21, 20)
        Me.ToolStripButton7.Text = "Hide / Show Explorer preview panel"
        Me.ToolStripButton7.ToolTipText = "Show or hide the Windows Explorer panel which offers a confirmation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that the selec" & _
            "ted folder is truly empty."
        '
        'ListMenuButton
        '
        Me.ListMenuButton.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem, Me.ToolStripSeparator6, Me.SelectToolStripMenuItem, Me.DeselectuncheckToolStripMenuItem, Me.ToolStripMenuItem5, Me.ToolStripSeparator1, Me.ToolStripMenuItem1, Me.RemoveToolStripMenuItem, Me.ToolStripSeparator4, Me.ToolStripTextBox1, Me.ToolStripSeparator5, Me.ReverifyEmptinessToolStripMenuItem})
        Me.ListMenuButton.Name = "ListMenuButton"
        Me.ListMenuButton.ShowImageMargin = False
        Me.ListMenuButton.Size = New System.Drawing.Size(157, 227)
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem, Me.ImportToolStripMenuItem})
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        Me.ListToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ListToolStripMenuItem.Text = "List"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(153, 6)
        '
        'SelectToolStripMenuItem
        '
        Me.SelectToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllToolStripMenuItem, Me.SystemFoldersToolStripMenuItem, Me.HiddenFoldersToolStripMenuItem, Me.ToolStripTextBox2})
        Me.SelectToolStripMenuItem.Name = "SelectToolStripMenuItem"
        Me.SelectToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.SelectToolStripMenuItem.Text = "Select (check)"
        '
        'AllToolStripMenuItem
        '
        Me.AllToolStripMenuItem.Name = "AllToolStripMenuItem"
        Me.AllToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.AllToolStripMenuItem.Text = "All"
        '
        'SystemFoldersToolStripMenuItem
        '
        Me.SystemFoldersToolStripMenuItem.Name = "SystemFoldersToolStripMenuItem"
        Me.SystemFoldersToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SystemFoldersToolStripMenuItem.Text = "System Folders"
        Me.SystemFoldersToolStripMenuItem.Visible = False
        '
        'HiddenFoldersToolStripMenuItem
        '
        Me.HiddenFoldersToolStripMenuItem.Name = "HiddenFoldersToolStripMenuItem"
        Me.HiddenFoldersToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.HiddenFoldersToolStripMenuItem.Text = "Hidden Folders"
        Me.HiddenFoldersToolStripMenuItem.Visible = False
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(100, 21)
        Me.ToolStripTextBox2.Text = "Folders with..."
        Me.ToolStripTextBox2.Visible = False
        '
        'DeselectuncheckToolStripMenuItem
        '
        Me.DeselectuncheckToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllToolStripMenuItem2, Me.SystemFoldersToolStripMenuItem2, Me.HiddenFoldersToolStripMenuItem2, Me.ToolStripTextBox4})
        Me.DeselectuncheckToolStripMenuItem.Name = "DeselectuncheckToolStripMenuItem"
        Me.DeselectuncheckToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.DeselectuncheckToolStripMenuItem.Text = "De-select (uncheck)"
        '
        'AllToolStripMenuItem2
        '
        Me.AllToolStripMenuItem2.Name = "AllToolStripMenuItem2"
        Me.AllToolStripMenuItem2.Size = New System.Drawing.Size(160, 22)
        Me.AllToolStripMenuItem2.Text = "All"
        '
        'SystemFoldersToolStripMenuItem2
        '
        Me.SystemFoldersToolStripMenuItem2.Name = "SystemFoldersToolStripMenuItem2"
        Me.SystemFoldersToolStripMenuItem2.Size = New System.Drawing.Size(160, 22)
        Me.SystemFoldersToolStripMenuItem2.Text = "System Folders"
        Me.SystemFoldersToolStripMenuItem2.Visible = False
        '
        'HiddenFoldersToolStripMenuItem2
        '
        Me.HiddenFoldersToolStripMenuItem2.Name = "HiddenFoldersToolStripMenuItem2"
        Me.HiddenFoldersToolStripMenuItem2.Size = New System.Drawing.Size(160, 22)
        Me.HiddenFoldersToolStripMenuItem2.Text = "Hidden Folders"
        Me.HiddenFoldersToolStripMenuItem2.Visible = False
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(100, 21)
        Me.ToolStripTextBox4.Text = "Folders with..."
        Me.ToolStripTextBox4.Visible = False
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripTextBox6})
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(156, 22)
        Me.ToolStripMenuItem5.Text = "Remove (from results)"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem6.Text = "All (clear results)"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem7.Text = "System Folders"
        Me.ToolStripMenuItem7.Visible = False
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem8.Text = "Hidden Folders"
        Me.ToolStripMenuItem8.Visible = False
        '
        'ToolStripTextBox6
        '
        Me.ToolStripTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox6.Name = "ToolStripTextBox6"
        Me.ToolStripTextBox6.Size = New System.Drawing.Size(100, 21)
        Me.ToolStripTextBox6.Text = "Folders with..."
        Me.ToolStripTextBox6.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(153, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripTextBox5})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(156, 22)
        Me.ToolStripMenuItem1.Text = "Ignore"
        Me.ToolStripMenuItem1.Visible = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem2.Text = "All"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem3.Text = "System Folders"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem4.Text = "Hidden Folders"
        '
        'ToolStripTextBox5
        '
        Me.ToolStripTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox5.Name = "ToolStripTextBox5"
        Me.ToolStripTextBox5.Size = New System.Drawing.Size(100, 21)
        Me.ToolStripTextBox5.Text = "Folders with..."
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllToolStripMenuItem1, Me.SystemFoldersToolStripMenuItem1, Me.HiddenFoldersToolStripMenuItem1, Me.ToolStripTextBox3})
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.RemoveToolStripMenuItem.Text = "Exclude"
        Me.RemoveToolStripMenuItem.Visible = False
        '
        'AllToolStripMenuItem1
        '
        Me.AllToolStripMenuItem1.Name = "AllToolStripMenuItem1"
        Me.AllToolStripMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.AllToolStripMenuItem1.Text = "All"
        '
        'SystemFoldersToolStripMenuItem1
        '
        Me.SystemFoldersToolStripMenuItem1.Name = "SystemFoldersToolStripMenuItem1"
        Me.SystemFoldersToolStripMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.SystemFoldersToolStripMenuItem1.Text = "System Folders"
        '
        'HiddenFoldersToolStripMenuItem1
        '
        Me.HiddenFoldersToolStripMenuItem1.Name = "HiddenFoldersToolStripMenuItem1"
        Me.HiddenFoldersToolStripMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.HiddenFoldersToolStripMenuItem1.Text = "Hidden Folders"
        '
        'ToolStripTextBox3
        '
        Me.ToolStripTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        Me.ToolStripTextBox3.Size = New System.Drawing.Size(100, 21)
        Me.ToolStripTextBox3.Text = "Folders with..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(153, 6)
        Me.ToolStripSeparator4.Visible = False
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 21)
        Me.ToolStripTextBox1.Text = "Find"
        Me.ToolStripTextBox1.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(153, 6)
        Me.ToolStripSeparator5.Visible = False
        '
        'ReverifyEmptinessToolStripMenuItem
        '
        Me.ReverifyEmptinessToolStripMenuItem.Name = "ReverifyEmptinessToolStripMenuItem"
        Me.ReverifyEmptinessToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ReverifyEmptinessToolStripMenuItem.Text = "Re-verify emptiness"
        Me.ReverifyEmptinessToolStripMenuItem.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'RCMenu_Single
        '
        Me.RCMenu_Single.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenInExplorerToolStripMenuItem, Me.ExcludeToolStripMenuItem, Me.ExcludeEditedToolStripMenuItem, Me.ToolStripSeparator7, Me.RemovefromResultsToolStripMenuItem})
        Me.RCMenu_Single.Name = "RCMenu_Single"
        Me.RCMenu_Single.ShowImageMargin = False
        Me.RCMenu_Single.Size = New System.Drawing.Size(157, 98)
        '
        'OpenInExplorerToolStripMenuItem
        '
        Me.OpenInExplorerToolStripMenuItem.Name = "OpenInExplorerToolStripMenuItem"
        Me.OpenInExplorerToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.OpenInExplorerToolStripMenuItem.Text = "Open in Explorer"
        '
        'ExcludeToolStripMenuItem
        '
        Me.ExcludeToolStripMenuItem.Name = "ExcludeToolStripMenuItem"
        Me.ExcludeToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ExcludeToolStripMenuItem.Text = "Exclude"
        '
        'ExcludeEditedToolStripMenuItem
        '
        Me.ExcludeEditedToolStripMenuItem.Name = "ExcludeEditedToolStripMenuItem"
        Me.ExcludeEditedToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ExcludeEditedToolStripMenuItem.Text = "Exclude Edited"
        Me.ExcludeEditedToolStripMenuItem.ToolTipText = "Exclude this item after having the opportunity to edit it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "manually."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(153, 6)
        '
        'RemovefromResultsToolStripMenuItem
        '
        Me.RemovefromResultsToolStripMenuItem.Name = "RemovefromResultsToolStripMenuItem"
        Me.RemovefromResultsToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.RemovefromResultsToolStripMenuItem.Text = "Remove (from results)"
        '
        'RCMenu_Multiple
        '
        Me.RCMenu_Multiple.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckSelectedToolStripMenuItem, Me.UncheckSelectedToolStripMenuItem, Me.ToolStripSeparator9, Me.RemoveSelectedfromResultsToolStripMenuItem, Me.ExcludeSelectedToolStripMenuItem})
        Me.RCMenu_Multiple.Name = "RCMenu_Multiple"
        Me.RCMenu_Multiple.ShowImageMargin = False
        Me.RCMenu_Multiple.Size = New System.Drawing.Size(201, 98)
        '
        'CheckSelectedToolStripMenuItem
        '
        Me.CheckSelectedToolStripMenuItem.Name = "CheckSelectedToolStripMenuItem"
        Me.CheckSelectedToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CheckSelectedToolStripMenuItem.Text = "Check Selected"
        '
        'UncheckSelectedToolStripMenuItem
        '
        Me.UncheckSelectedToolStripMenuItem.Name = "UncheckSelectedToolStripMenuItem"
        Me.UncheckSelectedToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.UncheckSelectedToolStripMenuItem.Text = "Uncheck Selected"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(197, 6)
        '
        'RemoveSelectedfromResultsToolStripMenuItem
        '
        Me.RemoveSelectedfromResultsToolStripMenuItem.Name = "RemoveSelectedfromResultsToolStripMenuItem"
        Me.RemoveSelectedfromResultsToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.RemoveSelectedfromResultsToolStripMenuItem.Text = "Remove Selected (from results)"
        '
        'ExcludeSelectedToolStripMenuItem
        '
        Me.ExcludeSelectedToolStripMenuItem.Name = "ExcludeSelectedToolStripMenuItem"
        Me.ExcludeSelectedToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ExcludeSelectedToolStripMenuItem.Text = "Exclude Selected"
        '
        'MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 308)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(520, 276)
        Me.Name = "MAIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fast Empty Folder Finder"
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ListMenuButton.ResumeLayout(False)
        Me.ListMenuButton.PerformLayout()
        Me.RCMenu_Single.ResumeLayout(False)
        Me.RCMenu_Multiple.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button_ScanNow As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button_DeleteChecked As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ListMenuButton As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemFoldersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HiddenFoldersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents DeselectuncheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemFoldersToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HiddenFoldersToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemFoldersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HiddenFoldersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox3 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReverifyEmptinessToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_OptionDropdown As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ExclusionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IgnoredItemsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox6 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox5 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Button_ChooseLocations As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ChooseLocationScanNowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_CancelScan As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button_NewScan As System.Windows.Forms.ToolStripButton
    Friend WithEvents RCMenu_Single As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RCMenu_Multiple As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenInExplorerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcludeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemovefromResultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveSelectedfromResultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcludeSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ExcludeEditedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
