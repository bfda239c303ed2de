<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TKW_Omroep_standard_2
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
        components = New ComponentModel.Container
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(TKW_Omroep_standard_2))
        cmdVeld = New Telerik.WinControls.UI.RadButton
        lblCategorie = New Telerik.WinControls.UI.RadLabel
        lblAantal = New Telerik.WinControls.UI.RadLabel
        Label3 = New Telerik.WinControls.UI.RadLabel
        Timer2 = New Timer(components)
        ToolTip1 = New ToolTip(components)
        imgOk = New PictureBox
        RadLabel1 = New Telerik.WinControls.UI.RadLabel
        imgNotOk = New PictureBox
        RadLabel2 = New Telerik.WinControls.UI.RadLabel
        lblActief = New Telerik.WinControls.UI.RadLabel
        RadLabel4 = New Telerik.WinControls.UI.RadLabel
        RadScrollablePanel1 = New Telerik.WinControls.UI.RadScrollablePanel
        CType(cmdVeld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblCategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblAantal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(imgOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        RadLabel1.SuspendLayout()
        CType(imgNotOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblActief, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RadScrollablePanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        RadScrollablePanel1.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        '
        'cmdVeld
        '
        cmdVeld.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdVeld.Location = New System.Drawing.Point(17, 12)
        cmdVeld.Name = "cmdVeld"
        cmdVeld.Size = New System.Drawing.Size(253, 31)
        cmdVeld.TabIndex = 126
        cmdVeld.Text = "Court 1"
        '
        'lblCategorie
        '
        lblCategorie.AutoSize = False
        lblCategorie.BackColor = System.Drawing.Color.Transparent
        lblCategorie.Cursor = System.Windows.Forms.Cursors.Default
        lblCategorie.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblCategorie.ForeColor = System.Drawing.Color.Goldenrod
        lblCategorie.Location = New System.Drawing.Point(17, 58)
        lblCategorie.Name = "lblCategorie"
        lblCategorie.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblCategorie.Size = New System.Drawing.Size(704, 33)
        lblCategorie.TabIndex = 125
        lblCategorie.Text = "Categorie"
        lblCategorie.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        '
        'lblAantal
        '
        lblAantal.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        lblAantal.AutoSize = False
        lblAantal.BackColor = System.Drawing.Color.Transparent
        lblAantal.Cursor = System.Windows.Forms.Cursors.Default
        lblAantal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblAantal.ForeColor = System.Drawing.SystemColors.ControlText
        lblAantal.Location = New System.Drawing.Point(876, 59)
        lblAantal.Name = "lblAantal"
        lblAantal.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblAantal.Size = New System.Drawing.Size(37, 32)
        lblAantal.TabIndex = 124
        lblAantal.Text = "00"
        lblAantal.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Label3.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Label3.AutoSize = False
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.Cursor = System.Windows.Forms.Cursors.Default
        Label3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Label3.Location = New System.Drawing.Point(727, 58)
        Label3.Name = "Label3"
        Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label3.Size = New System.Drawing.Size(129, 33)
        Label3.TabIndex = 123
        Label3.Text = "Participants:"
        Label3.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'imgOk
        '
        imgOk.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        imgOk.BackColor = System.Drawing.Color.Transparent
        imgOk.Cursor = System.Windows.Forms.Cursors.Default
        imgOk.Image = CType(resources.GetObject("imgOk.Image"), System.Drawing.Image)
        imgOk.Location = New System.Drawing.Point(744, 16)
        imgOk.Name = "imgOk"
        imgOk.Size = New System.Drawing.Size(27, 27)
        imgOk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        imgOk.TabIndex = 137
        imgOk.TabStop = False
        '
        'RadLabel1
        '
        RadLabel1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        RadLabel1.AutoSize = False
        RadLabel1.BackColor = System.Drawing.Color.Transparent
        RadLabel1.Controls.Add(imgNotOk)
        RadLabel1.Cursor = System.Windows.Forms.Cursors.Default
        RadLabel1.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        RadLabel1.Location = New System.Drawing.Point(777, 12)
        RadLabel1.Name = "RadLabel1"
        RadLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        RadLabel1.Size = New System.Drawing.Size(172, 33)
        RadLabel1.TabIndex = 138
        RadLabel1.Text = "Is competing"
        '
        'imgNotOk
        '
        imgNotOk.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        imgNotOk.BackColor = System.Drawing.Color.Transparent
        imgNotOk.Cursor = System.Windows.Forms.Cursors.Default
        imgNotOk.Image = CType(resources.GetObject("imgNotOk.Image"), System.Drawing.Image)
        imgNotOk.Location = New System.Drawing.Point(145, 4)
        imgNotOk.Name = "imgNotOk"
        imgNotOk.Size = New System.Drawing.Size(27, 27)
        imgNotOk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        imgNotOk.TabIndex = 139
        imgNotOk.TabStop = False
        '
        'RadLabel2
        '
        RadLabel2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        RadLabel2.AutoSize = False
        RadLabel2.BackColor = System.Drawing.Color.Transparent
        RadLabel2.Cursor = System.Windows.Forms.Cursors.Default
        RadLabel2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        RadLabel2.Location = New System.Drawing.Point(955, 12)
        RadLabel2.Name = "RadLabel2"
        RadLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        RadLabel2.Size = New System.Drawing.Size(172, 33)
        RadLabel2.TabIndex = 139
        RadLabel2.Text = "Not present"
        '
        'lblActief
        '
        lblActief.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        lblActief.AutoSize = False
        lblActief.BackColor = System.Drawing.Color.Transparent
        lblActief.Cursor = System.Windows.Forms.Cursors.Default
        lblActief.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblActief.ForeColor = System.Drawing.SystemColors.ControlText
        lblActief.Location = New System.Drawing.Point(1090, 58)
        lblActief.Name = "lblActief"
        lblActief.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblActief.Size = New System.Drawing.Size(37, 32)
        lblActief.TabIndex = 141
        lblActief.Text = "00"
        lblActief.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadLabel4
        '
        RadLabel4.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        RadLabel4.AutoSize = False
        RadLabel4.BackColor = System.Drawing.Color.Transparent
        RadLabel4.Cursor = System.Windows.Forms.Cursors.Default
        RadLabel4.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        RadLabel4.Location = New System.Drawing.Point(941, 57)
        RadLabel4.Name = "RadLabel4"
        RadLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        RadLabel4.Size = New System.Drawing.Size(129, 33)
        RadLabel4.TabIndex = 140
        RadLabel4.Text = "Active:"
        RadLabel4.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadScrollablePanel1
        '
        RadScrollablePanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        RadScrollablePanel1.Location = New System.Drawing.Point(12, 96)
        RadScrollablePanel1.Name = "RadScrollablePanel1"
        '
        'RadScrollablePanel1.PanelContainer
        '
        RadScrollablePanel1.PanelContainer.Size = New System.Drawing.Size(1137, 562)
        RadScrollablePanel1.Size = New System.Drawing.Size(1139, 564)
        RadScrollablePanel1.TabIndex = 142
        RadScrollablePanel1.ThemeName = "ControlDefault"
        '
        'TKW_Omroep_standard_2
        '
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        BackColor = System.Drawing.Color.White
        ClientSize = New System.Drawing.Size(1167, 672)
        Controls.Add(RadScrollablePanel1)
        Controls.Add(lblActief)
        Controls.Add(RadLabel4)
        Controls.Add(RadLabel2)
        Controls.Add(RadLabel1)
        Controls.Add(imgOk)
        Controls.Add(cmdVeld)
        Controls.Add(lblCategorie)
        Controls.Add(lblAantal)
        Controls.Add(Label3)
        Me.DoubleBuffered = False
        MinimizeBox = False
        MinimumSize = New System.Drawing.Size(1175, 700)
        Name = "TKW_Omroep_standard_2"
        ShowInTaskbar = False
        Text = "Poomsae Competitor List for the selected category"
        CType(cmdVeld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblCategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblAantal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(imgOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        RadLabel1.ResumeLayout(False)
        CType(imgNotOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblActief, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RadScrollablePanel1, System.ComponentModel.ISupportInitialize).EndInit()
        RadScrollablePanel1.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)

    End Sub
    Public WithEvents cmdVeld As Telerik.WinControls.UI.RadButton
    Public WithEvents lblCategorie As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblAantal As Telerik.WinControls.UI.RadLabel
    Public WithEvents Label3 As Telerik.WinControls.UI.RadLabel
    Public WithEvents Timer2 As Timer
    Friend WithEvents ToolTip1 As ToolTip
    Public WithEvents imgOk As PictureBox
    Public WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Public WithEvents imgNotOk As PictureBox
    Public WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblActief As Telerik.WinControls.UI.RadLabel
    Public WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadScrollablePanel1 As Telerik.WinControls.UI.RadScrollablePanel
End Class
