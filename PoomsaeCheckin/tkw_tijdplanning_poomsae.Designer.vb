<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tkw_tijdplanning_poomsae
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = TKW_Main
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
	Public WithEvents SSPanel1 As Telerik.WinControls.UI.RadPanel
	Public WithEvents SSPanel2 As Telerik.WinControls.UI.RadPanel
	Public WithEvents SSPanel3 As Telerik.WinControls.UI.RadPanel
	Public WithEvents SSPanel4 As Telerik.WinControls.UI.RadPanel
	Public WithEvents SSPanel5 As Telerik.WinControls.UI.RadPanel
	Public WithEvents lblElimination As Telerik.WinControls.UI.RadLabel
	Public WithEvents lblYetToStart As Telerik.WinControls.UI.RadLabel
	Public WithEvents lblToBePrinted As Telerik.WinControls.UI.RadLabel
	Public WithEvents lblOngoing As Telerik.WinControls.UI.RadLabel
	Public WithEvents lblCompleted As Telerik.WinControls.UI.RadLabel
	Public WithEvents pnlLegend As Telerik.WinControls.UI.RadPanel
	Public WithEvents cmbCategoryTaekoPlan As Telerik.WinControls.UI.RadDropDownList
	Public WithEvents Timer2 As System.Windows.Forms.Timer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TableViewDefinition3 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tkw_tijdplanning_poomsae))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmbCategoryTaekoPlan = New Telerik.WinControls.UI.RadDropDownList()
        Me.pnlLegend = New Telerik.WinControls.UI.RadPanel()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.SSPanel1 = New Telerik.WinControls.UI.RadPanel()
        Me.SSPanel2 = New Telerik.WinControls.UI.RadPanel()
        Me.SSPanel3 = New Telerik.WinControls.UI.RadPanel()
        Me.SSPanel4 = New Telerik.WinControls.UI.RadPanel()
        Me.SSPanel5 = New Telerik.WinControls.UI.RadPanel()
        Me.lblElimination = New Telerik.WinControls.UI.RadLabel()
        Me.lblYetToStart = New Telerik.WinControls.UI.RadLabel()
        Me.lblToBePrinted = New Telerik.WinControls.UI.RadLabel()
        Me.lblOngoing = New Telerik.WinControls.UI.RadLabel()
        Me.lblCompleted = New Telerik.WinControls.UI.RadLabel()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TP2 = New Telerik.WinControls.UI.RadGridView()
        Me.lblCatgroep = New Telerik.WinControls.UI.RadLabel()
        Me.btnCourt1 = New Telerik.WinControls.UI.RadButton()
        Me.btnCourt2 = New Telerik.WinControls.UI.RadButton()
        Me.btnCourt3 = New Telerik.WinControls.UI.RadButton()
        Me.btnCourt4 = New Telerik.WinControls.UI.RadButton()
        Me.btnCourt5 = New Telerik.WinControls.UI.RadButton()
        Me.btnCourt6 = New Telerik.WinControls.UI.RadButton()
        Me.btnCourt7 = New Telerik.WinControls.UI.RadButton()
        Me.MaterialTheme1 = New Telerik.WinControls.Themes.MaterialTheme()
        CType(Me.cmbCategoryTaekoPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLegend.SuspendLayout()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblElimination, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblYetToStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblToBePrinted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblOngoing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCompleted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TP2.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCatgroep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCourt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCourt2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCourt3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCourt4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCourt5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCourt6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCourt7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbCategoryTaekoPlan
        '
        Me.cmbCategoryTaekoPlan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbCategoryTaekoPlan.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCategoryTaekoPlan.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCategoryTaekoPlan.DropDownAnimationEnabled = True
        Me.cmbCategoryTaekoPlan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbCategoryTaekoPlan.Location = New System.Drawing.Point(13, 522)
        Me.cmbCategoryTaekoPlan.Name = "cmbCategoryTaekoPlan"
        Me.cmbCategoryTaekoPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbCategoryTaekoPlan.Size = New System.Drawing.Size(210, 24)
        Me.cmbCategoryTaekoPlan.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.cmbCategoryTaekoPlan, "This is the active tournament type (if connected to TaekoPlan)")
        Me.cmbCategoryTaekoPlan.Visible = False
        '
        'pnlLegend
        '
        Me.pnlLegend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlLegend.Controls.Add(Me.RadLabel5)
        Me.pnlLegend.Controls.Add(Me.RadLabel4)
        Me.pnlLegend.Controls.Add(Me.RadLabel3)
        Me.pnlLegend.Controls.Add(Me.RadLabel2)
        Me.pnlLegend.Controls.Add(Me.RadLabel1)
        Me.pnlLegend.Controls.Add(Me.SSPanel1)
        Me.pnlLegend.Controls.Add(Me.SSPanel2)
        Me.pnlLegend.Controls.Add(Me.SSPanel3)
        Me.pnlLegend.Controls.Add(Me.SSPanel4)
        Me.pnlLegend.Controls.Add(Me.SSPanel5)
        Me.pnlLegend.Controls.Add(Me.lblElimination)
        Me.pnlLegend.Controls.Add(Me.lblYetToStart)
        Me.pnlLegend.Controls.Add(Me.lblToBePrinted)
        Me.pnlLegend.Controls.Add(Me.lblOngoing)
        Me.pnlLegend.Controls.Add(Me.lblCompleted)
        Me.pnlLegend.Location = New System.Drawing.Point(735, 513)
        Me.pnlLegend.Name = "pnlLegend"
        Me.pnlLegend.Size = New System.Drawing.Size(501, 45)
        Me.pnlLegend.TabIndex = 3
        '
        'RadLabel5
        '
        Me.RadLabel5.AutoSize = False
        Me.RadLabel5.Location = New System.Drawing.Point(407, 3)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(77, 18)
        Me.RadLabel5.TabIndex = 18
        Me.RadLabel5.Text = "Elimination"
        '
        'RadLabel4
        '
        Me.RadLabel4.AutoSize = False
        Me.RadLabel4.Location = New System.Drawing.Point(259, 23)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(83, 18)
        Me.RadLabel4.TabIndex = 17
        Me.RadLabel4.Text = "Completed"
        '
        'RadLabel3
        '
        Me.RadLabel3.AutoSize = False
        Me.RadLabel3.Location = New System.Drawing.Point(259, 3)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(83, 18)
        Me.RadLabel3.TabIndex = 16
        Me.RadLabel3.Text = "Ongoing"
        '
        'RadLabel2
        '
        Me.RadLabel2.AutoSize = False
        Me.RadLabel2.Location = New System.Drawing.Point(75, 23)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(98, 18)
        Me.RadLabel2.TabIndex = 15
        Me.RadLabel2.Text = "To be printed"
        '
        'RadLabel1
        '
        Me.RadLabel1.AutoSize = False
        Me.RadLabel1.Location = New System.Drawing.Point(75, 4)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(98, 18)
        Me.RadLabel1.TabIndex = 14
        Me.RadLabel1.Text = "Yet to start"
        '
        'SSPanel1
        '
        Me.SSPanel1.BackColor = System.Drawing.Color.Red
        Me.SSPanel1.Location = New System.Drawing.Point(12, 4)
        Me.SSPanel1.Name = "SSPanel1"
        Me.SSPanel1.Size = New System.Drawing.Size(53, 17)
        Me.SSPanel1.TabIndex = 4
        '
        'SSPanel2
        '
        Me.SSPanel2.BackColor = System.Drawing.Color.Magenta
        Me.SSPanel2.Location = New System.Drawing.Point(12, 24)
        Me.SSPanel2.Name = "SSPanel2"
        Me.SSPanel2.Size = New System.Drawing.Size(53, 17)
        Me.SSPanel2.TabIndex = 5
        '
        'SSPanel3
        '
        Me.SSPanel3.BackColor = System.Drawing.Color.Blue
        Me.SSPanel3.Location = New System.Drawing.Point(196, 4)
        Me.SSPanel3.Name = "SSPanel3"
        Me.SSPanel3.Size = New System.Drawing.Size(53, 17)
        Me.SSPanel3.TabIndex = 6
        '
        'SSPanel4
        '
        Me.SSPanel4.BackColor = System.Drawing.Color.Green
        Me.SSPanel4.Location = New System.Drawing.Point(196, 24)
        Me.SSPanel4.Name = "SSPanel4"
        Me.SSPanel4.Size = New System.Drawing.Size(53, 17)
        Me.SSPanel4.TabIndex = 7
        '
        'SSPanel5
        '
        Me.SSPanel5.BackColor = System.Drawing.Color.Yellow
        Me.SSPanel5.Location = New System.Drawing.Point(348, 4)
        Me.SSPanel5.Name = "SSPanel5"
        Me.SSPanel5.Size = New System.Drawing.Size(53, 17)
        Me.SSPanel5.TabIndex = 12
        '
        'lblElimination
        '
        Me.lblElimination.Location = New System.Drawing.Point(408, 4)
        Me.lblElimination.Name = "lblElimination"
        Me.lblElimination.Size = New System.Drawing.Size(2, 2)
        Me.lblElimination.TabIndex = 13
        '
        'lblYetToStart
        '
        Me.lblYetToStart.Location = New System.Drawing.Point(72, 4)
        Me.lblYetToStart.Name = "lblYetToStart"
        Me.lblYetToStart.Size = New System.Drawing.Size(2, 2)
        Me.lblYetToStart.TabIndex = 11
        '
        'lblToBePrinted
        '
        Me.lblToBePrinted.Location = New System.Drawing.Point(72, 24)
        Me.lblToBePrinted.Name = "lblToBePrinted"
        Me.lblToBePrinted.Size = New System.Drawing.Size(2, 2)
        Me.lblToBePrinted.TabIndex = 10
        '
        'lblOngoing
        '
        Me.lblOngoing.Location = New System.Drawing.Point(256, 4)
        Me.lblOngoing.Name = "lblOngoing"
        Me.lblOngoing.Size = New System.Drawing.Size(2, 2)
        Me.lblOngoing.TabIndex = 9
        '
        'lblCompleted
        '
        Me.lblCompleted.Location = New System.Drawing.Point(256, 24)
        Me.lblCompleted.Name = "lblCompleted"
        Me.lblCompleted.Size = New System.Drawing.Size(2, 2)
        Me.lblCompleted.TabIndex = 8
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 30000
        '
        'TP2
        '
        Me.TP2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TP2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TP2.EnableAnalytics = False
        Me.TP2.EnableHotTracking = False
        Me.TP2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP2.HideSelection = True
        Me.TP2.Location = New System.Drawing.Point(10, 97)
        '
        '
        '
        Me.TP2.MasterTemplate.AllowAddNewRow = False
        Me.TP2.MasterTemplate.AllowColumnChooser = False
        Me.TP2.MasterTemplate.AllowColumnReorder = False
        Me.TP2.MasterTemplate.AllowDeleteRow = False
        Me.TP2.MasterTemplate.AllowEditRow = False
        Me.TP2.MasterTemplate.AllowRowResize = False
        Me.TP2.MasterTemplate.AutoGenerateColumns = False
        Me.TP2.MasterTemplate.EnableGrouping = False
        Me.TP2.MasterTemplate.EnableSorting = False
        Me.TP2.MasterTemplate.HorizontalScrollState = Telerik.WinControls.UI.ScrollState.AlwaysHide
        Me.TP2.MasterTemplate.SelectionMode = Telerik.WinControls.UI.GridViewSelectionMode.CellSelect
        Me.TP2.MasterTemplate.ShowRowHeaderColumn = False
        Me.TP2.MasterTemplate.ViewDefinition = TableViewDefinition3
        Me.TP2.Name = "TP2"
        Me.TP2.ReadOnly = True
        Me.TP2.ShowGroupPanel = False
        Me.TP2.ShowGroupPanelScrollbars = False
        Me.TP2.Size = New System.Drawing.Size(1226, 410)
        Me.TP2.TabIndex = 4
        Me.TP2.TitleText = "Court planning for today"
        '
        'lblCatgroep
        '
        Me.lblCatgroep.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCatgroep.AutoSize = False
        Me.lblCatgroep.Font = New System.Drawing.Font("Verdana", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatgroep.Location = New System.Drawing.Point(13, 64)
        Me.lblCatgroep.Name = "lblCatgroep"
        Me.lblCatgroep.Size = New System.Drawing.Size(1223, 27)
        Me.lblCatgroep.TabIndex = 5
        '
        'btnCourt1
        '
        Me.btnCourt1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCourt1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt1.Location = New System.Drawing.Point(10, 12)
        Me.btnCourt1.Name = "btnCourt1"
        Me.btnCourt1.Size = New System.Drawing.Size(109, 30)
        Me.btnCourt1.TabIndex = 6
        Me.btnCourt1.Text = "Court 1"
        '
        'btnCourt2
        '
        Me.btnCourt2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCourt2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt2.Location = New System.Drawing.Point(148, 12)
        Me.btnCourt2.Name = "btnCourt2"
        Me.btnCourt2.Size = New System.Drawing.Size(109, 30)
        Me.btnCourt2.TabIndex = 7
        Me.btnCourt2.Text = "Court 2"
        '
        'btnCourt3
        '
        Me.btnCourt3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCourt3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt3.Location = New System.Drawing.Point(286, 12)
        Me.btnCourt3.Name = "btnCourt3"
        Me.btnCourt3.Size = New System.Drawing.Size(109, 30)
        Me.btnCourt3.TabIndex = 7
        Me.btnCourt3.Text = "Court 3"
        '
        'btnCourt4
        '
        Me.btnCourt4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCourt4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt4.Location = New System.Drawing.Point(424, 12)
        Me.btnCourt4.Name = "btnCourt4"
        Me.btnCourt4.Size = New System.Drawing.Size(109, 30)
        Me.btnCourt4.TabIndex = 8
        Me.btnCourt4.Text = "Court 4"
        '
        'btnCourt5
        '
        Me.btnCourt5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCourt5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt5.Location = New System.Drawing.Point(562, 12)
        Me.btnCourt5.Name = "btnCourt5"
        Me.btnCourt5.Size = New System.Drawing.Size(109, 30)
        Me.btnCourt5.TabIndex = 9
        Me.btnCourt5.Text = "Court 5"
        '
        'btnCourt6
        '
        Me.btnCourt6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCourt6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt6.Location = New System.Drawing.Point(700, 12)
        Me.btnCourt6.Name = "btnCourt6"
        Me.btnCourt6.Size = New System.Drawing.Size(109, 30)
        Me.btnCourt6.TabIndex = 10
        Me.btnCourt6.Text = "Court 6"
        '
        'btnCourt7
        '
        Me.btnCourt7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCourt7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourt7.Location = New System.Drawing.Point(838, 12)
        Me.btnCourt7.Name = "btnCourt7"
        Me.btnCourt7.Size = New System.Drawing.Size(109, 30)
        Me.btnCourt7.TabIndex = 7
        Me.btnCourt7.Text = "Court 7"
        '
        'tkw_tijdplanning_poomsae
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1248, 567)
        Me.Controls.Add(Me.btnCourt7)
        Me.Controls.Add(Me.btnCourt6)
        Me.Controls.Add(Me.btnCourt5)
        Me.Controls.Add(Me.btnCourt4)
        Me.Controls.Add(Me.btnCourt3)
        Me.Controls.Add(Me.btnCourt2)
        Me.Controls.Add(Me.btnCourt1)
        Me.Controls.Add(Me.lblCatgroep)
        Me.Controls.Add(Me.TP2)
        Me.Controls.Add(Me.pnlLegend)
        Me.Controls.Add(Me.cmbCategoryTaekoPlan)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1250, 600)
        Me.Name = "tkw_tijdplanning_poomsae"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Poomsae categories for this court"
        Me.ThemeName = "Material"
        CType(Me.cmbCategoryTaekoPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLegend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLegend.ResumeLayout(False)
        Me.pnlLegend.PerformLayout()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblElimination, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblYetToStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblToBePrinted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOngoing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCompleted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TP2.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCatgroep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCourt1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCourt2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCourt3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCourt4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCourt5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCourt6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCourt7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TP2 As Telerik.WinControls.UI.RadGridView
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCatgroep As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnCourt1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCourt2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCourt3 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCourt4 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCourt5 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCourt6 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCourt7 As Telerik.WinControls.UI.RadButton
    Friend WithEvents MaterialTheme1 As Telerik.WinControls.Themes.MaterialTheme
#End Region
End Class
