<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TKW_Omroep_elimination
    Inherits Telerik.WinControls.UI.RadForm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
        InitializeComponent()
        MdiParent = TKW_Main
        TKW_Main.Show()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents lblCourt As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblAantal As Telerik.WinControls.UI.RadLabel
    Public WithEvents Label3 As Telerik.WinControls.UI.RadLabel
    'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TKW_Omroep_elimination))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.lblCourt = New Telerik.WinControls.UI.RadLabel()
		Me.lblAantal = New Telerik.WinControls.UI.RadLabel()
		Me.Label3 = New Telerik.WinControls.UI.RadLabel()
		Me.imgTaekoPlan = New System.Windows.Forms.PictureBox()
		Me.RadScrollablePanel1 = New Telerik.WinControls.UI.RadScrollablePanel()
		Me.cmdRefresh = New Telerik.WinControls.UI.RadButton()
		CType(Me.lblCourt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblAantal, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgTaekoPlan, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RadScrollablePanel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.RadScrollablePanel1.SuspendLayout()
		CType(Me.cmdRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		Me.Timer1.Interval = 6000
		'
		'lblCourt
		'
		Me.lblCourt.BackColor = System.Drawing.Color.Transparent
		Me.lblCourt.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCourt.Font = New System.Drawing.Font("Verdana", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCourt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.lblCourt.Location = New System.Drawing.Point(8, 8)
		Me.lblCourt.Name = "lblCourt"
		Me.lblCourt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCourt.Size = New System.Drawing.Size(113, 34)
		Me.lblCourt.TabIndex = 94
		Me.lblCourt.Text = "Court 1"
		'
		'lblAantal
		'
		Me.lblAantal.BackColor = System.Drawing.Color.Transparent
		Me.lblAantal.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAantal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAantal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAantal.Location = New System.Drawing.Point(1016, 12)
		Me.lblAantal.Name = "lblAantal"
		Me.lblAantal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAantal.Size = New System.Drawing.Size(31, 23)
		Me.lblAantal.TabIndex = 6
		Me.lblAantal.Text = "00"
		Me.lblAantal.TextAlignment = System.Drawing.ContentAlignment.TopLeft
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(956, 12)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(71, 23)
		Me.Label3.TabIndex = 5
		Me.Label3.Text = "Fights:"
		Me.Label3.TextAlignment = System.Drawing.ContentAlignment.TopLeft
		'
		'imgTaekoPlan
		'
		Me.imgTaekoPlan.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgTaekoPlan.Image = CType(resources.GetObject("imgTaekoPlan.Image"), System.Drawing.Image)
		Me.imgTaekoPlan.Location = New System.Drawing.Point(418, 8)
		Me.imgTaekoPlan.Name = "imgTaekoPlan"
		Me.imgTaekoPlan.Size = New System.Drawing.Size(205, 34)
		Me.imgTaekoPlan.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.imgTaekoPlan.TabIndex = 109
		Me.imgTaekoPlan.TabStop = False
		'
		'RadScrollablePanel1
		'
		Me.RadScrollablePanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.RadScrollablePanel1.Location = New System.Drawing.Point(13, 48)
		Me.RadScrollablePanel1.Name = "RadScrollablePanel1"
		'
		'RadScrollablePanel1.PanelContainer
		'
		Me.RadScrollablePanel1.PanelContainer.Size = New System.Drawing.Size(1085, 924)
		Me.RadScrollablePanel1.Size = New System.Drawing.Size(1087, 926)
		Me.RadScrollablePanel1.TabIndex = 110
		'
		'cmdRefresh
		'
		Me.cmdRefresh.Location = New System.Drawing.Point(730, 9)
		Me.cmdRefresh.Name = "cmdRefresh"
		Me.cmdRefresh.Size = New System.Drawing.Size(147, 32)
		Me.cmdRefresh.TabIndex = 111
		Me.cmdRefresh.Text = "REFRESH SCHEDULE"
		'
		'TKW_Omroep_elimination
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(1125, 986)
		Me.Controls.Add(Me.cmdRefresh)
		Me.Controls.Add(Me.RadScrollablePanel1)
		Me.Controls.Add(Me.imgTaekoPlan)
		Me.Controls.Add(Me.lblCourt)
		Me.Controls.Add(Me.lblAantal)
		Me.Controls.Add(Me.Label3)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "TKW_Omroep_elimination"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RootElement.ApplyShapeToControl = True
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "Poomsae information fight list"
		CType(Me.lblCourt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblAantal, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgTaekoPlan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RadScrollablePanel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.RadScrollablePanel1.ResumeLayout(False)
		CType(Me.cmdRefresh, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
    Public WithEvents imgTaekoPlan As System.Windows.Forms.PictureBox
    Friend WithEvents RadScrollablePanel1 As Telerik.WinControls.UI.RadScrollablePanel
    Friend WithEvents cmdRefresh As Telerik.WinControls.UI.RadButton
End Class
