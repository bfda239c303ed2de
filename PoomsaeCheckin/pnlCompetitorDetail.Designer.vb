<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pnlCompetitorDetail
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pnlCompetitorDetail))
        Me.frameCompetitor = New Telerik.WinControls.UI.RadPanel()
        Me.imgOk = New System.Windows.Forms.PictureBox()
        Me.lblSplit = New Telerik.WinControls.UI.RadLabel()
        Me.fpRanking = New Telerik.WinControls.UI.RadTextBox()
        Me.fpAverage = New Telerik.WinControls.UI.RadTextBox()
        Me.fpPres = New Telerik.WinControls.UI.RadTextBox()
        Me.fpScore = New Telerik.WinControls.UI.RadTextBox()
        Me.lblDeelnemer = New Telerik.WinControls.UI.RadLabel()
        Me.lblNummer = New Telerik.WinControls.UI.RadLabel()
        Me.imgFoto = New System.Windows.Forms.PictureBox()
        Me.imgVlag = New System.Windows.Forms.PictureBox()
        Me.lblLand = New Telerik.WinControls.UI.RadLabel()
        Me.lblVereniging = New Telerik.WinControls.UI.RadLabel()
        Me.lblVolgnummer = New Telerik.WinControls.UI.RadLabel()
        Me.imgNotOk = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.frameCompetitor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frameCompetitor.SuspendLayout()
        CType(Me.imgOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpRanking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpAverage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpPres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpScore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDeelnemer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgVlag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVereniging, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVolgnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgNotOk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frameCompetitor
        '
        Me.frameCompetitor.BackColor = System.Drawing.Color.Transparent
        Me.frameCompetitor.Controls.Add(Me.imgOk)
        Me.frameCompetitor.Controls.Add(Me.lblSplit)
        Me.frameCompetitor.Controls.Add(Me.fpRanking)
        Me.frameCompetitor.Controls.Add(Me.fpAverage)
        Me.frameCompetitor.Controls.Add(Me.fpPres)
        Me.frameCompetitor.Controls.Add(Me.fpScore)
        Me.frameCompetitor.Controls.Add(Me.lblDeelnemer)
        Me.frameCompetitor.Controls.Add(Me.lblNummer)
        Me.frameCompetitor.Controls.Add(Me.imgFoto)
        Me.frameCompetitor.Controls.Add(Me.imgVlag)
        Me.frameCompetitor.Controls.Add(Me.lblLand)
        Me.frameCompetitor.Controls.Add(Me.lblVereniging)
        Me.frameCompetitor.Controls.Add(Me.lblVolgnummer)
        Me.frameCompetitor.Controls.Add(Me.imgNotOk)
        Me.frameCompetitor.Location = New System.Drawing.Point(3, 3)
        Me.frameCompetitor.Name = "frameCompetitor"
        Me.frameCompetitor.Size = New System.Drawing.Size(1027, 88)
        Me.frameCompetitor.TabIndex = 1
        Me.frameCompetitor.ThemeName = "ControlDefault"
        '
        'imgOk
        '
        Me.imgOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgOk.BackColor = System.Drawing.Color.Transparent
        Me.imgOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgOk.Image = CType(resources.GetObject("imgOk.Image"), System.Drawing.Image)
        Me.imgOk.Location = New System.Drawing.Point(945, 8)
        Me.imgOk.Name = "imgOk"
        Me.imgOk.Size = New System.Drawing.Size(27, 27)
        Me.imgOk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgOk.TabIndex = 27
        Me.imgOk.TabStop = False
        Me.ToolTip1.SetToolTip(Me.imgOk, "Is competing")
        '
        'lblSplit
        '
        Me.lblSplit.AutoSize = False
        Me.lblSplit.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSplit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSplit.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSplit.ForeColor = System.Drawing.Color.White
        Me.lblSplit.Location = New System.Drawing.Point(13, 51)
        Me.lblSplit.Name = "lblSplit"
        Me.lblSplit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSplit.Size = New System.Drawing.Size(25, 29)
        Me.lblSplit.TabIndex = 23
        Me.lblSplit.Text = "A"
        Me.lblSplit.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        '
        'fpRanking
        '
        Me.fpRanking.AutoSize = False
        Me.fpRanking.BackColor = System.Drawing.Color.Lime
        Me.fpRanking.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpRanking.Location = New System.Drawing.Point(699, 46)
        Me.fpRanking.Name = "fpRanking"
        Me.fpRanking.ReadOnly = True
        Me.fpRanking.Size = New System.Drawing.Size(75, 33)
        Me.fpRanking.TabIndex = 118
        Me.fpRanking.Text = "0"
        Me.fpRanking.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fpAverage
        '
        Me.fpAverage.AutoSize = False
        Me.fpAverage.BackColor = System.Drawing.Color.Yellow
        Me.fpAverage.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpAverage.Location = New System.Drawing.Point(780, 46)
        Me.fpAverage.Name = "fpAverage"
        Me.fpAverage.ReadOnly = True
        Me.fpAverage.Size = New System.Drawing.Size(75, 33)
        Me.fpAverage.TabIndex = 117
        Me.fpAverage.Text = "0"
        Me.fpAverage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fpPres
        '
        Me.fpPres.AutoSize = False
        Me.fpPres.BackColor = System.Drawing.Color.GreenYellow
        Me.fpPres.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpPres.Location = New System.Drawing.Point(861, 46)
        Me.fpPres.Name = "fpPres"
        Me.fpPres.ReadOnly = True
        Me.fpPres.Size = New System.Drawing.Size(75, 33)
        Me.fpPres.TabIndex = 116
        Me.fpPres.Text = "0"
        Me.fpPres.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fpScore
        '
        Me.fpScore.AutoSize = False
        Me.fpScore.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.fpScore.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpScore.Location = New System.Drawing.Point(945, 46)
        Me.fpScore.Name = "fpScore"
        Me.fpScore.ReadOnly = True
        Me.fpScore.Size = New System.Drawing.Size(75, 33)
        Me.fpScore.TabIndex = 115
        Me.fpScore.Text = "0"
        Me.fpScore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDeelnemer
        '
        Me.lblDeelnemer.AutoSize = False
        Me.lblDeelnemer.BackColor = System.Drawing.Color.Transparent
        Me.lblDeelnemer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDeelnemer.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeelnemer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDeelnemer.Location = New System.Drawing.Point(138, 32)
        Me.lblDeelnemer.Name = "lblDeelnemer"
        Me.lblDeelnemer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDeelnemer.Size = New System.Drawing.Size(436, 43)
        Me.lblDeelnemer.TabIndex = 25
        Me.lblDeelnemer.Text = "Deelnemer1"
        Me.lblDeelnemer.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        '
        'lblNummer
        '
        Me.lblNummer.AutoSize = False
        Me.lblNummer.BackColor = System.Drawing.Color.Red
        Me.lblNummer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNummer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNummer.ForeColor = System.Drawing.Color.White
        Me.lblNummer.Location = New System.Drawing.Point(12, 5)
        Me.lblNummer.Name = "lblNummer"
        Me.lblNummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNummer.Size = New System.Drawing.Size(41, 27)
        Me.lblNummer.TabIndex = 15
        Me.lblNummer.Text = "999"
        Me.lblNummer.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgFoto
        '
        Me.imgFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgFoto.Location = New System.Drawing.Point(59, 6)
        Me.imgFoto.Name = "imgFoto"
        Me.imgFoto.Size = New System.Drawing.Size(69, 74)
        Me.imgFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgFoto.TabIndex = 28
        Me.imgFoto.TabStop = False
        '
        'imgVlag
        '
        Me.imgVlag.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgVlag.Location = New System.Drawing.Point(580, 12)
        Me.imgVlag.Name = "imgVlag"
        Me.imgVlag.Size = New System.Drawing.Size(79, 41)
        Me.imgVlag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgVlag.TabIndex = 29
        Me.imgVlag.TabStop = False
        '
        'lblLand
        '
        Me.lblLand.AutoSize = False
        Me.lblLand.BackColor = System.Drawing.Color.Transparent
        Me.lblLand.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLand.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLand.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLand.Location = New System.Drawing.Point(580, 56)
        Me.lblLand.Name = "lblLand"
        Me.lblLand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLand.Size = New System.Drawing.Size(79, 23)
        Me.lblLand.TabIndex = 5
        Me.lblLand.Text = "Land1"
        Me.lblLand.TextAlignment = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVereniging
        '
        Me.lblVereniging.AutoSize = False
        Me.lblVereniging.BackColor = System.Drawing.Color.Transparent
        Me.lblVereniging.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVereniging.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVereniging.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVereniging.Location = New System.Drawing.Point(136, 8)
        Me.lblVereniging.Name = "lblVereniging"
        Me.lblVereniging.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVereniging.Size = New System.Drawing.Size(435, 25)
        Me.lblVereniging.TabIndex = 4
        Me.lblVereniging.Text = "Vereniging1"
        Me.lblVereniging.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        '
        'lblVolgnummer
        '
        Me.lblVolgnummer.AutoSize = False
        Me.lblVolgnummer.BackColor = System.Drawing.Color.Transparent
        Me.lblVolgnummer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVolgnummer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVolgnummer.Location = New System.Drawing.Point(712, 10)
        Me.lblVolgnummer.Name = "lblVolgnummer"
        Me.lblVolgnummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVolgnummer.Size = New System.Drawing.Size(91, 21)
        Me.lblVolgnummer.TabIndex = 1
        Me.lblVolgnummer.Text = "Label3"
        Me.lblVolgnummer.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.lblVolgnummer.Visible = False
        '
        'imgNotOk
        '
        Me.imgNotOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgNotOk.BackColor = System.Drawing.Color.Transparent
        Me.imgNotOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgNotOk.Image = CType(resources.GetObject("imgNotOk.Image"), System.Drawing.Image)
        Me.imgNotOk.Location = New System.Drawing.Point(993, 8)
        Me.imgNotOk.Name = "imgNotOk"
        Me.imgNotOk.Size = New System.Drawing.Size(27, 27)
        Me.imgNotOk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgNotOk.TabIndex = 26
        Me.imgNotOk.TabStop = False
        Me.ToolTip1.SetToolTip(Me.imgNotOk, "Is NOT competing")
        '
        'pnlCompetitorDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.frameCompetitor)
        Me.Name = "pnlCompetitorDetail"
        Me.Size = New System.Drawing.Size(1035, 98)
        CType(Me.frameCompetitor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frameCompetitor.ResumeLayout(False)
        CType(Me.imgOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSplit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpRanking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpAverage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpPres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpScore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDeelnemer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgVlag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVereniging, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVolgnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgNotOk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents frameCompetitor As Telerik.WinControls.UI.RadPanel
    Public WithEvents fpRanking As Telerik.WinControls.UI.RadTextBox
    Public WithEvents fpAverage As Telerik.WinControls.UI.RadTextBox
    Public WithEvents fpPres As Telerik.WinControls.UI.RadTextBox
    Public WithEvents fpScore As Telerik.WinControls.UI.RadTextBox
    Public WithEvents lblDeelnemer As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblSplit As Telerik.WinControls.UI.RadLabel
    Public WithEvents imgOk As System.Windows.Forms.PictureBox
    Public WithEvents lblNummer As Telerik.WinControls.UI.RadLabel
    Public WithEvents imgFoto As System.Windows.Forms.PictureBox
    Public WithEvents imgVlag As System.Windows.Forms.PictureBox
    Public WithEvents lblLand As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblVereniging As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblVolgnummer As Telerik.WinControls.UI.RadLabel
    Public WithEvents imgNotOk As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As ToolTip
End Class
