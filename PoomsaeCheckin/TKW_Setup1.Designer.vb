Imports Telerik.WinControls.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class TKW_Setup1
    Inherits Telerik.WinControls.UI.RadForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TKW_Setup1))
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.txtDatadir = New Telerik.WinControls.UI.RadBrowseEditor
        Me.cmbToernooi = New Telerik.WinControls.UI.RadDropDownList
        Me.cmdToepassen = New Telerik.WinControls.UI.RadButton
        Me.Label1 = New Telerik.WinControls.UI.RadLabel
        Me.Label14 = New Telerik.WinControls.UI.RadLabel
        Me.Image4 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.tmrHardware = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RadOpenFolderDialog1 = New Telerik.WinControls.UI.RadOpenFolderDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmbCategorygroup = New Telerik.WinControls.UI.RadDropDownList
        Me.dtSpeeldatum = New Telerik.WinControls.UI.RadDateTimePicker
        Me.cmdSetup = New Telerik.WinControls.UI.RadButton
        Me.Label21 = New Telerik.WinControls.UI.RadLabel
        Me.Label20 = New Telerik.WinControls.UI.RadLabel
        Me.pnlHeader = New Telerik.WinControls.UI.RadPanel
        Me.StatusBar1 = New Telerik.WinControls.UI.RadStatusStrip
        Me._StatusBar1_Panel1 = New Telerik.WinControls.UI.RadLabelElement
        Me.Label8 = New Telerik.WinControls.UI.RadLabel
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel
        Me.lblType = New Telerik.WinControls.UI.RadLabel
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel
        Me.txtVelden = New Telerik.WinControls.UI.RadTextBox
        CType(Me.txtDatadir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbToernooi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdToepassen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCategorygroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSpeeldatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        CType(Me.StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVelden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDatadir
        '
        Me.txtDatadir.AutoSize = False
        Me.txtDatadir.DialogType = Telerik.WinControls.UI.BrowseEditorDialogType.FolderBrowserDialog
        Me.txtDatadir.Location = New System.Drawing.Point(196, 139)
        Me.txtDatadir.Name = "txtDatadir"
        Me.txtDatadir.ReadOnly = False
        Me.txtDatadir.Size = New System.Drawing.Size(412, 20)
        Me.txtDatadir.TabIndex = 142
        '
        'cmbToernooi
        '
        Me.cmbToernooi.BackColor = System.Drawing.SystemColors.Window
        Me.cmbToernooi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbToernooi.DropDownAnimationEnabled = True
        Me.cmbToernooi.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbToernooi.ForeColor = System.Drawing.Color.Red
        Me.cmbToernooi.Location = New System.Drawing.Point(196, 166)
        Me.cmbToernooi.Name = "cmbToernooi"
        Me.cmbToernooi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbToernooi.Size = New System.Drawing.Size(509, 24)
        Me.cmbToernooi.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cmbToernooi, "Select the tournament from this list")
        '
        'cmdToepassen
        '
        Me.cmdToepassen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdToepassen.Location = New System.Drawing.Point(614, 139)
        Me.cmdToepassen.Name = "cmdToepassen"
        Me.cmdToepassen.Size = New System.Drawing.Size(91, 21)
        Me.cmdToepassen.TabIndex = 5
        Me.cmdToepassen.Text = "Apply"
        Me.ToolTip1.SetToolTip(Me.cmdToepassen, "Apply the selected data directory")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 167)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(75, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Tournament"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(16, 141)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(87, 17)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Data directory"
        '
        'Image4
        '
        Me.Image4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image4.Image = CType(resources.GetObject("Image4.Image"), System.Drawing.Image)
        Me.Image4.Location = New System.Drawing.Point(843, 336)
        Me.Image4.Name = "Image4"
        Me.Image4.Size = New System.Drawing.Size(149, 62)
        Me.Image4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image4.TabIndex = 137
        Me.Image4.TabStop = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = My.Resources.Resources.BUDOSCORE_Transparent
        Me.Image1.Location = New System.Drawing.Point(16, 351)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(200, 47)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 138
        Me.Image1.TabStop = False
        '
        'tmrHardware
        '
        Me.tmrHardware.Enabled = True
        Me.tmrHardware.Interval = 2000
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'cmbCategorygroup
        '
        Me.cmbCategorygroup.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCategorygroup.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCategorygroup.DropDownAnimationEnabled = True
        Me.cmbCategorygroup.ForeColor = System.Drawing.Color.Red
        Me.cmbCategorygroup.Location = New System.Drawing.Point(196, 244)
        Me.cmbCategorygroup.Name = "cmbCategorygroup"
        Me.cmbCategorygroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbCategorygroup.Size = New System.Drawing.Size(665, 24)
        Me.cmbCategorygroup.TabIndex = 117
        Me.ToolTip1.SetToolTip(Me.cmbCategorygroup, "Select the categorygroup (as created in TaekoPlan)")
        '
        'dtSpeeldatum
        '
        Me.dtSpeeldatum.CalendarSize = New System.Drawing.Size(290, 320)
        Me.dtSpeeldatum.Location = New System.Drawing.Point(196, 214)
        Me.dtSpeeldatum.Name = "dtSpeeldatum"
        Me.dtSpeeldatum.Size = New System.Drawing.Size(167, 24)
        Me.dtSpeeldatum.TabIndex = 10
        Me.dtSpeeldatum.TabStop = False
        Me.dtSpeeldatum.Text = "dinsdag 15 oktober 2019"
        Me.ToolTip1.SetToolTip(Me.dtSpeeldatum, "Select the competitiondata")
        Me.dtSpeeldatum.Value = New Date(2019, 10, 15, 20, 9, 31, 648)
        '
        'cmdSetup
        '
        Me.cmdSetup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSetup.Location = New System.Drawing.Point(863, 25)
        Me.cmdSetup.Name = "cmdSetup"
        Me.cmdSetup.Size = New System.Drawing.Size(125, 25)
        Me.cmdSetup.TabIndex = 76
        Me.cmdSetup.Text = "Settings Ok"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(120, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(209, 18)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "All setup options for starting the checkin"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(201, 27)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "Poomsae Checkin"
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.Window
        Me.pnlHeader.Controls.Add(Me.cmdSetup)
        Me.pnlHeader.Controls.Add(Me.Label21)
        Me.pnlHeader.Controls.Add(Me.Label20)
        Me.pnlHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.ForeColor = System.Drawing.SystemColors.WindowText
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pnlHeader.Size = New System.Drawing.Size(1004, 63)
        Me.pnlHeader.TabIndex = 135
        '
        'StatusBar1
        '
        Me.StatusBar1.Items.AddRange(New Telerik.WinControls.RadItem() {Me._StatusBar1_Panel1})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 414)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(1004, 33)
        Me.StatusBar1.TabIndex = 134
        Me.StatusBar1.ThemeName = "Material"
        '
        '_StatusBar1_Panel1
        '
        Me._StatusBar1_Panel1.AutoSize = False
        Me._StatusBar1_Panel1.Bounds = New System.Drawing.Rectangle(0, 0, 96, 29)
        Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
        Me.StatusBar1.SetSpring(Me._StatusBar1_Panel1, False)
        Me._StatusBar1_Panel1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._StatusBar1_Panel1.TextWrap = True
        Me._StatusBar1_Panel1.UseCompatibleTextRendering = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(12, 217)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(104, 17)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Competition date"
        '
        'RadLabel6
        '
        Me.RadLabel6.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadLabel6.Location = New System.Drawing.Point(12, 247)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadLabel6.Size = New System.Drawing.Size(95, 17)
        Me.RadLabel6.TabIndex = 116
        Me.RadLabel6.Text = "Category group"
        '
        'lblType
        '
        Me.lblType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblType.AutoSize = False
        Me.lblType.BackColor = System.Drawing.Color.Transparent
        Me.lblType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblType.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblType.Location = New System.Drawing.Point(707, 69)
        Me.lblType.Name = "lblType"
        Me.lblType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblType.Size = New System.Drawing.Size(281, 27)
        Me.lblType.TabIndex = 141
        Me.lblType.Text = "Type"
        Me.lblType.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadLabel1
        '
        Me.RadLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadLabel1.Location = New System.Drawing.Point(16, 276)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadLabel1.Size = New System.Drawing.Size(105, 17)
        Me.RadLabel1.TabIndex = 143
        Me.RadLabel1.Text = "Number of courts"
        '
        'txtVelden
        '
        Me.txtVelden.Location = New System.Drawing.Point(196, 274)
        Me.txtVelden.Name = "txtVelden"
        Me.txtVelden.ReadOnly = True
        Me.txtVelden.Size = New System.Drawing.Size(60, 24)
        Me.txtVelden.TabIndex = 144
        Me.txtVelden.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TKW_Setup1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1004, 447)
        Me.Controls.Add(Me.cmbToernooi)
        Me.Controls.Add(Me.txtDatadir)
        Me.Controls.Add(Me.txtVelden)
        Me.Controls.Add(Me.cmdToepassen)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmbCategorygroup)
        Me.Controls.Add(Me.RadLabel6)
        Me.Controls.Add(Me.Image4)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dtSpeeldatum)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.StatusBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "TKW_Setup1"
        Me.Text = "Setup"
        Me.ThemeName = "Material"
        CType(Me.txtDatadir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbToernooi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdToepassen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCategorygroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSpeeldatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdSetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me.StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVelden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    Public WithEvents cmbToernooi As Telerik.WinControls.UI.RadDropDownList
    Public WithEvents cmdToepassen As Telerik.WinControls.UI.RadButton
    Public WithEvents Label1 As Telerik.WinControls.UI.RadLabel
    Public WithEvents Label14 As Telerik.WinControls.UI.RadLabel
    Public WithEvents Image4 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents tmrHardware As System.Windows.Forms.Timer
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RadOpenFolderDialog1 As Telerik.WinControls.UI.RadOpenFolderDialog
    Public WithEvents cmdSetup As Telerik.WinControls.UI.RadButton
    Public WithEvents Label21 As Telerik.WinControls.UI.RadLabel
    Public WithEvents Label20 As Telerik.WinControls.UI.RadLabel
    Public WithEvents pnlHeader As Telerik.WinControls.UI.RadPanel
    Public WithEvents StatusBar1 As Telerik.WinControls.UI.RadStatusStrip
    Public WithEvents _StatusBar1_Panel1 As Telerik.WinControls.UI.RadLabelElement
    Friend WithEvents txtDatadir As Telerik.WinControls.UI.RadBrowseEditor
    Public WithEvents Label8 As Telerik.WinControls.UI.RadLabel
    Public WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Public WithEvents cmbCategorygroup As Telerik.WinControls.UI.RadDropDownList
    Public WithEvents dtSpeeldatum As Telerik.WinControls.UI.RadDateTimePicker
    Public WithEvents lblType As Telerik.WinControls.UI.RadLabel
    Public WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtVelden As Telerik.WinControls.UI.RadTextBox
End Class
