<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TKW_Main
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents imgFlag As System.Windows.Forms.ImageList

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TKW_Main))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.imgFlag = New System.Windows.Forms.ImageList(Me.components)
        Me.miElimination = New Telerik.WinControls.UI.RadMenuItem()
        Me.miCutoff = New Telerik.WinControls.UI.RadMenuItem()
        Me.miSetup = New Telerik.WinControls.UI.RadMenuItem()
        Me.miLicense = New Telerik.WinControls.UI.RadMenuItem()
        Me.miExit = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadDock1 = New Telerik.WinControls.UI.Docking.RadDock()
        Me.DocumentContainer1 = New Telerik.WinControls.UI.Docking.DocumentContainer()
        Me.RadDesktopAlert1 = New Telerik.WinControls.UI.RadDesktopAlert(Me.components)
        Me.MaterialTheme1 = New Telerik.WinControls.Themes.MaterialTheme()
        Me.RadMenu1 = New Telerik.WinControls.UI.RadMenu()
        CType(Me.RadDock1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadDock1.SuspendLayout()
        CType(Me.DocumentContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgFlag
        '
        Me.imgFlag.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgFlag.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgFlag.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'miElimination
        '
        Me.miElimination.Name = "miElimination"
        Me.miElimination.Text = "Fight schedule"
        '
        'miCutoff
        '
        Me.miCutoff.Name = "miCutoff"
        Me.miCutoff.Text = "Cut-off system"
        '
        'miSetup
        '
        Me.miSetup.Name = "miSetup"
        Me.miSetup.Text = "Setup"
        '
        'miLicense
        '
        Me.miLicense.Name = "miLicense"
        Me.miLicense.Text = "License"
        '
        'miExit
        '
        Me.miExit.Name = "miExit"
        Me.miExit.Text = "End Program"
        '
        'RadDock1
        '
        Me.RadDock1.BackgroundImage = CType(resources.GetObject("RadDock1.BackgroundImage"), System.Drawing.Image)
        Me.RadDock1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RadDock1.CausesValidation = False
        Me.RadDock1.Controls.Add(Me.DocumentContainer1)
        Me.RadDock1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadDock1.EnableAnalytics = False
        Me.RadDock1.IsCleanUpTarget = True
        Me.RadDock1.Location = New System.Drawing.Point(0, 25)
        Me.RadDock1.MainDocumentContainer = Me.DocumentContainer1
        Me.RadDock1.MdiChildrenDockType = Telerik.WinControls.UI.Docking.DockType.ToolWindow
        Me.RadDock1.Name = "RadDock1"
        Me.RadDock1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadDock1.Padding = New System.Windows.Forms.Padding(0)
        Me.RadDock1.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.RadDock1.Size = New System.Drawing.Size(1439, 847)
        Me.RadDock1.SplitterWidth = 8
        Me.RadDock1.TabIndex = 5
        Me.RadDock1.TabStop = False
        Me.RadDock1.ThemeName = "Material"
        '
        'DocumentContainer1
        '
        Me.DocumentContainer1.Name = "DocumentContainer1"
        Me.DocumentContainer1.Padding = New System.Windows.Forms.Padding(0)
        Me.DocumentContainer1.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.DocumentContainer1.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Fill
        Me.DocumentContainer1.SplitterWidth = 8
        Me.DocumentContainer1.ThemeName = "Material"
        '
        'RadMenu1
        '
        Me.RadMenu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RadMenu1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadMenu1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.miElimination, Me.miCutoff, Me.miSetup, Me.miLicense, Me.miExit})
        Me.RadMenu1.Location = New System.Drawing.Point(0, 0)
        Me.RadMenu1.Name = "RadMenu1"
        Me.RadMenu1.Size = New System.Drawing.Size(1439, 25)
        Me.RadMenu1.TabIndex = 3
        '
        'TKW_Main
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1439, 872)
        Me.Controls.Add(Me.RadDock1)
        Me.Controls.Add(Me.RadMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = False
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "TKW_Main"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "TaekoPlan Poomsae Checkin"
        Me.ThemeName = "Material"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RadDock1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadDock1.ResumeLayout(False)
        CType(Me.DocumentContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents miElimination As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents miCutoff As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents miSetup As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadDock1 As Telerik.WinControls.UI.Docking.RadDock
    Friend WithEvents DocumentContainer1 As Telerik.WinControls.UI.Docking.DocumentContainer
    Friend WithEvents RadDesktopAlert1 As Telerik.WinControls.UI.RadDesktopAlert
    Friend WithEvents miExit As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents MaterialTheme1 As Telerik.WinControls.Themes.MaterialTheme
    Friend WithEvents miLicense As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenu1 As Telerik.WinControls.UI.RadMenu
End Class
