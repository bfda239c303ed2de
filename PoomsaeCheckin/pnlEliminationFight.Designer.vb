<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pnlEliminationFight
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
        Me._FrameFight_0 = New Telerik.WinControls.UI.RadPanel()
        Me.cmdAutoWinner = New Telerik.WinControls.UI.RadButton()
        Me.fpAcc1 = New Telerik.WinControls.UI.RadTextBox()
        Me.fpAcc2 = New Telerik.WinControls.UI.RadTextBox()
        Me.cmdScores2 = New Telerik.WinControls.UI.RadButton()
        Me.cmdScores1 = New Telerik.WinControls.UI.RadButton()
        Me.fpAverage2 = New Telerik.WinControls.UI.RadTextBox()
        Me.fpPres2 = New Telerik.WinControls.UI.RadTextBox()
        Me.fpScore2 = New Telerik.WinControls.UI.RadTextBox()
        Me.fpAverage1 = New Telerik.WinControls.UI.RadTextBox()
        Me.fpPres1 = New Telerik.WinControls.UI.RadTextBox()
        Me.fpScore1 = New Telerik.WinControls.UI.RadTextBox()
        Me.cmdWinner = New Telerik.WinControls.UI.RadDropDownButton()
        Me.miCHUNG = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.miHONG = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.miCHUNGWithdrawal = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.miHONGWithdrawal = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.lblHong = New Telerik.WinControls.UI.RadLabel()
        Me.lblChong = New Telerik.WinControls.UI.RadLabel()
        Me.cmdShow1 = New Telerik.WinControls.UI.RadButton()
        Me.cmdShow2 = New Telerik.WinControls.UI.RadButton()
        Me.lblRondenaam = New Telerik.WinControls.UI.RadLabel()
        Me.lblCategorie = New Telerik.WinControls.UI.RadLabel()
        Me.lblNr = New Telerik.WinControls.UI.RadLabel()
        Me.lblTijd = New Telerik.WinControls.UI.RadLabel()
        Me.lblVolgnummer = New Telerik.WinControls.UI.RadLabel()
        Me.lblDeelnemer1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblVereniging1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblLand1 = New Telerik.WinControls.UI.RadLabel()
        Me.imgVlag1 = New System.Windows.Forms.PictureBox()
        Me.imgFoto1 = New System.Windows.Forms.PictureBox()
        Me.lblDeelnemer2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblVereniging2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblLand2 = New Telerik.WinControls.UI.RadLabel()
        Me.imgVlag2 = New System.Windows.Forms.PictureBox()
        Me.imgFoto2 = New System.Windows.Forms.PictureBox()
        Me.lblInformationMessage = New Telerik.WinControls.UI.RadLabel()
        CType(Me._FrameFight_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._FrameFight_0.SuspendLayout()
        CType(Me.cmdAutoWinner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpAcc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpAcc2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdScores2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdScores1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpAverage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpPres2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpScore2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpAverage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpPres1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpScore1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdWinner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdShow1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdShow2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRondenaam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTijd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVolgnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDeelnemer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVereniging1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLand1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgVlag1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFoto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDeelnemer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVereniging2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLand2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgVlag2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFoto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInformationMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_FrameFight_0
        '
        Me._FrameFight_0.BackColor = System.Drawing.Color.Transparent
        Me._FrameFight_0.Controls.Add(Me.cmdAutoWinner)
        Me._FrameFight_0.Controls.Add(Me.fpAcc1)
        Me._FrameFight_0.Controls.Add(Me.fpAcc2)
        Me._FrameFight_0.Controls.Add(Me.cmdScores2)
        Me._FrameFight_0.Controls.Add(Me.cmdScores1)
        Me._FrameFight_0.Controls.Add(Me.fpAverage2)
        Me._FrameFight_0.Controls.Add(Me.fpPres2)
        Me._FrameFight_0.Controls.Add(Me.fpScore2)
        Me._FrameFight_0.Controls.Add(Me.fpAverage1)
        Me._FrameFight_0.Controls.Add(Me.fpPres1)
        Me._FrameFight_0.Controls.Add(Me.fpScore1)
        Me._FrameFight_0.Controls.Add(Me.cmdWinner)
        Me._FrameFight_0.Controls.Add(Me.lblHong)
        Me._FrameFight_0.Controls.Add(Me.lblChong)
        Me._FrameFight_0.Controls.Add(Me.cmdShow1)
        Me._FrameFight_0.Controls.Add(Me.cmdShow2)
        Me._FrameFight_0.Controls.Add(Me.lblRondenaam)
        Me._FrameFight_0.Controls.Add(Me.lblCategorie)
        Me._FrameFight_0.Controls.Add(Me.lblNr)
        Me._FrameFight_0.Controls.Add(Me.lblTijd)
        Me._FrameFight_0.Controls.Add(Me.lblVolgnummer)
        Me._FrameFight_0.Controls.Add(Me.lblDeelnemer1)
        Me._FrameFight_0.Controls.Add(Me.lblVereniging1)
        Me._FrameFight_0.Controls.Add(Me.lblLand1)
        Me._FrameFight_0.Controls.Add(Me.imgVlag1)
        Me._FrameFight_0.Controls.Add(Me.imgFoto1)
        Me._FrameFight_0.Controls.Add(Me.lblDeelnemer2)
        Me._FrameFight_0.Controls.Add(Me.lblVereniging2)
        Me._FrameFight_0.Controls.Add(Me.lblLand2)
        Me._FrameFight_0.Controls.Add(Me.imgVlag2)
        Me._FrameFight_0.Controls.Add(Me.imgFoto2)
        Me._FrameFight_0.Controls.Add(Me.lblInformationMessage)
        Me._FrameFight_0.Location = New System.Drawing.Point(3, 3)
        Me._FrameFight_0.Name = "_FrameFight_0"
        Me._FrameFight_0.Size = New System.Drawing.Size(1027, 258)
        Me._FrameFight_0.TabIndex = 41
        '
        'cmdAutoWinner
        '
        Me.cmdAutoWinner.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAutoWinner.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.cmdAutoWinner.Location = New System.Drawing.Point(431, 160)
        Me.cmdAutoWinner.Name = "cmdAutoWinner"
        Me.cmdAutoWinner.Size = New System.Drawing.Size(166, 33)
        Me.cmdAutoWinner.TabIndex = 130
        Me.cmdAutoWinner.Text = "AUTO WINNER"
        '
        'fpAcc1
        '
        Me.fpAcc1.AutoSize = False
        Me.fpAcc1.BackColor = System.Drawing.Color.White
        Me.fpAcc1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpAcc1.Location = New System.Drawing.Point(269, 160)
        Me.fpAcc1.Name = "fpAcc1"
        Me.fpAcc1.ReadOnly = True
        Me.fpAcc1.Size = New System.Drawing.Size(75, 33)
        Me.fpAcc1.TabIndex = 129
        Me.fpAcc1.Text = "0"
        Me.fpAcc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fpAcc2
        '
        Me.fpAcc2.AutoSize = False
        Me.fpAcc2.BackColor = System.Drawing.Color.White
        Me.fpAcc2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpAcc2.Location = New System.Drawing.Point(766, 160)
        Me.fpAcc2.Name = "fpAcc2"
        Me.fpAcc2.ReadOnly = True
        Me.fpAcc2.Size = New System.Drawing.Size(75, 33)
        Me.fpAcc2.TabIndex = 128
        Me.fpAcc2.Text = "0"
        Me.fpAcc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdScores2
        '
        Me.cmdScores2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdScores2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScores2.Location = New System.Drawing.Point(719, 205)
        Me.cmdScores2.Name = "cmdScores2"
        Me.cmdScores2.Size = New System.Drawing.Size(109, 22)
        Me.cmdScores2.TabIndex = 127
        Me.cmdScores2.Text = "SCORES"
        '
        'cmdScores1
        '
        Me.cmdScores1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdScores1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScores1.Location = New System.Drawing.Point(201, 205)
        Me.cmdScores1.Name = "cmdScores1"
        Me.cmdScores1.Size = New System.Drawing.Size(109, 22)
        Me.cmdScores1.TabIndex = 126
        Me.cmdScores1.Text = "SCORES"
        '
        'fpAverage2
        '
        Me.fpAverage2.AutoSize = False
        Me.fpAverage2.BackColor = System.Drawing.Color.Yellow
        Me.fpAverage2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpAverage2.Location = New System.Drawing.Point(604, 160)
        Me.fpAverage2.Name = "fpAverage2"
        Me.fpAverage2.ReadOnly = True
        Me.fpAverage2.Size = New System.Drawing.Size(75, 33)
        Me.fpAverage2.TabIndex = 123
        Me.fpAverage2.Text = "0"
        Me.fpAverage2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fpPres2
        '
        Me.fpPres2.AutoSize = False
        Me.fpPres2.BackColor = System.Drawing.Color.GreenYellow
        Me.fpPres2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpPres2.Location = New System.Drawing.Point(685, 160)
        Me.fpPres2.Name = "fpPres2"
        Me.fpPres2.ReadOnly = True
        Me.fpPres2.Size = New System.Drawing.Size(75, 33)
        Me.fpPres2.TabIndex = 122
        Me.fpPres2.Text = "0"
        Me.fpPres2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fpScore2
        '
        Me.fpScore2.AutoSize = False
        Me.fpScore2.BackColor = System.Drawing.Color.LightGray
        Me.fpScore2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpScore2.Location = New System.Drawing.Point(847, 160)
        Me.fpScore2.Name = "fpScore2"
        Me.fpScore2.ReadOnly = True
        Me.fpScore2.Size = New System.Drawing.Size(75, 33)
        Me.fpScore2.TabIndex = 121
        Me.fpScore2.Text = "0"
        Me.fpScore2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fpAverage1
        '
        Me.fpAverage1.AutoSize = False
        Me.fpAverage1.BackColor = System.Drawing.Color.Yellow
        Me.fpAverage1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpAverage1.Location = New System.Drawing.Point(107, 160)
        Me.fpAverage1.Name = "fpAverage1"
        Me.fpAverage1.ReadOnly = True
        Me.fpAverage1.Size = New System.Drawing.Size(75, 33)
        Me.fpAverage1.TabIndex = 120
        Me.fpAverage1.Text = "0"
        Me.fpAverage1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fpPres1
        '
        Me.fpPres1.AutoSize = False
        Me.fpPres1.BackColor = System.Drawing.Color.GreenYellow
        Me.fpPres1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpPres1.Location = New System.Drawing.Point(188, 160)
        Me.fpPres1.Name = "fpPres1"
        Me.fpPres1.ReadOnly = True
        Me.fpPres1.Size = New System.Drawing.Size(75, 33)
        Me.fpPres1.TabIndex = 119
        Me.fpPres1.Text = "0"
        Me.fpPres1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fpScore1
        '
        Me.fpScore1.AutoSize = False
        Me.fpScore1.BackColor = System.Drawing.Color.LightGray
        Me.fpScore1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fpScore1.Location = New System.Drawing.Point(350, 160)
        Me.fpScore1.Name = "fpScore1"
        Me.fpScore1.ReadOnly = True
        Me.fpScore1.Size = New System.Drawing.Size(75, 33)
        Me.fpScore1.TabIndex = 118
        Me.fpScore1.Text = "0"
        Me.fpScore1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdWinner
        '
        Me.cmdWinner.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdWinner.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWinner.Items.AddRange(New Telerik.WinControls.RadItem() {Me.miCHUNG, Me.miHONG, Me.miCHUNGWithdrawal, Me.miHONGWithdrawal})
        Me.cmdWinner.Location = New System.Drawing.Point(431, 194)
        Me.cmdWinner.Name = "cmdWinner"
        Me.cmdWinner.ShowArrow = False
        Me.cmdWinner.Size = New System.Drawing.Size(166, 33)
        Me.cmdWinner.SvgImageXml = Nothing
        Me.cmdWinner.TabIndex = 0
        Me.cmdWinner.Text = "SELECT WINNER"
        '
        'miCHUNG
        '
        Me.miCHUNG.AutoSize = False
        Me.miCHUNG.BackColor = System.Drawing.SystemColors.Window
        Me.miCHUNG.Bounds = New System.Drawing.Rectangle(0, 0, 250, 30)
        Me.miCHUNG.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.miCHUNG.Name = "miCHUNG"
        Me.miCHUNG.Text = "CHUNG"
        Me.miCHUNG.UseCompatibleTextRendering = False
        '
        'miHONG
        '
        Me.miHONG.AutoSize = False
        Me.miHONG.Bounds = New System.Drawing.Rectangle(0, 0, 250, 30)
        Me.miHONG.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.miHONG.Name = "miHONG"
        Me.miHONG.Text = "HONG"
        Me.miHONG.UseCompatibleTextRendering = False
        '
        'miCHUNGWithdrawal
        '
        Me.miCHUNGWithdrawal.AutoSize = False
        Me.miCHUNGWithdrawal.Bounds = New System.Drawing.Rectangle(0, 0, 250, 30)
        Me.miCHUNGWithdrawal.DefaultSize = New System.Drawing.Size(200, 20)
        Me.miCHUNGWithdrawal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.miCHUNGWithdrawal.Name = "miCHUNGWithdrawal"
        Me.miCHUNGWithdrawal.Text = "CHUNG by withdrawal"
        Me.miCHUNGWithdrawal.UseCompatibleTextRendering = False
        '
        'miHONGWithdrawal
        '
        Me.miHONGWithdrawal.AutoSize = False
        Me.miHONGWithdrawal.Bounds = New System.Drawing.Rectangle(0, 0, 250, 30)
        Me.miHONGWithdrawal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.miHONGWithdrawal.Name = "miHONGWithdrawal"
        Me.miHONGWithdrawal.ShouldPaint = True
        Me.miHONGWithdrawal.Text = "HONG by withdrawal"
        Me.miHONGWithdrawal.UseCompatibleTextRendering = False
        '
        'lblHong
        '
        Me.lblHong.BackColor = System.Drawing.Color.Transparent
        Me.lblHong.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHong.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHong.ForeColor = System.Drawing.Color.Red
        Me.lblHong.Location = New System.Drawing.Point(951, 207)
        Me.lblHong.Name = "lblHong"
        Me.lblHong.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHong.Size = New System.Drawing.Size(63, 23)
        Me.lblHong.TabIndex = 48
        Me.lblHong.Text = "HONG"
        Me.lblHong.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        '
        'lblChong
        '
        Me.lblChong.BackColor = System.Drawing.Color.Transparent
        Me.lblChong.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChong.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChong.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblChong.Location = New System.Drawing.Point(16, 207)
        Me.lblChong.Name = "lblChong"
        Me.lblChong.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblChong.Size = New System.Drawing.Size(75, 23)
        Me.lblChong.TabIndex = 52
        Me.lblChong.Text = "CHONG"
        Me.lblChong.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        '
        'cmdShow1
        '
        Me.cmdShow1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdShow1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShow1.Location = New System.Drawing.Point(316, 205)
        Me.cmdShow1.Name = "cmdShow1"
        Me.cmdShow1.Size = New System.Drawing.Size(109, 22)
        Me.cmdShow1.TabIndex = 82
        Me.cmdShow1.Text = "SHOW FORM"
        '
        'cmdShow2
        '
        Me.cmdShow2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdShow2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShow2.Location = New System.Drawing.Point(604, 205)
        Me.cmdShow2.Name = "cmdShow2"
        Me.cmdShow2.Size = New System.Drawing.Size(109, 22)
        Me.cmdShow2.TabIndex = 83
        Me.cmdShow2.Text = "SHOW FORM"
        '
        'lblRondenaam
        '
        Me.lblRondenaam.AutoSize = False
        Me.lblRondenaam.BackColor = System.Drawing.Color.Transparent
        Me.lblRondenaam.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRondenaam.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRondenaam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRondenaam.Location = New System.Drawing.Point(517, 4)
        Me.lblRondenaam.Name = "lblRondenaam"
        Me.lblRondenaam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRondenaam.Size = New System.Drawing.Size(321, 27)
        Me.lblRondenaam.TabIndex = 104
        Me.lblRondenaam.Text = "Rondenaam"
        '
        'lblCategorie
        '
        Me.lblCategorie.AutoSize = False
        Me.lblCategorie.BackColor = System.Drawing.Color.Transparent
        Me.lblCategorie.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCategorie.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategorie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCategorie.Location = New System.Drawing.Point(104, 4)
        Me.lblCategorie.Name = "lblCategorie"
        Me.lblCategorie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCategorie.Size = New System.Drawing.Size(404, 27)
        Me.lblCategorie.TabIndex = 59
        Me.lblCategorie.Text = "Categorie"
        '
        'lblNr
        '
        Me.lblNr.BackColor = System.Drawing.Color.Transparent
        Me.lblNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNr.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNr.Location = New System.Drawing.Point(16, 4)
        Me.lblNr.Name = "lblNr"
        Me.lblNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNr.Size = New System.Drawing.Size(42, 27)
        Me.lblNr.TabIndex = 58
        Me.lblNr.Text = "Nr."
        '
        'lblTijd
        '
        Me.lblTijd.AutoSize = False
        Me.lblTijd.BackColor = System.Drawing.Color.Transparent
        Me.lblTijd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTijd.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTijd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTijd.Location = New System.Drawing.Point(881, 4)
        Me.lblTijd.Name = "lblTijd"
        Me.lblTijd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTijd.Size = New System.Drawing.Size(132, 27)
        Me.lblTijd.TabIndex = 57
        Me.lblTijd.Text = "Tijd"
        Me.lblTijd.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'lblVolgnummer
        '
        Me.lblVolgnummer.BackColor = System.Drawing.Color.Transparent
        Me.lblVolgnummer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVolgnummer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVolgnummer.Location = New System.Drawing.Point(909, 125)
        Me.lblVolgnummer.Name = "lblVolgnummer"
        Me.lblVolgnummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVolgnummer.Size = New System.Drawing.Size(39, 18)
        Me.lblVolgnummer.TabIndex = 56
        Me.lblVolgnummer.Text = "Label3"
        Me.lblVolgnummer.Visible = False
        '
        'lblDeelnemer1
        '
        Me.lblDeelnemer1.AutoSize = False
        Me.lblDeelnemer1.BackColor = System.Drawing.Color.Transparent
        Me.lblDeelnemer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDeelnemer1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeelnemer1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDeelnemer1.Location = New System.Drawing.Point(104, 56)
        Me.lblDeelnemer1.Name = "lblDeelnemer1"
        Me.lblDeelnemer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDeelnemer1.Size = New System.Drawing.Size(404, 30)
        Me.lblDeelnemer1.TabIndex = 55
        Me.lblDeelnemer1.Text = "Deelnemer1"
        '
        'lblVereniging1
        '
        Me.lblVereniging1.AutoSize = False
        Me.lblVereniging1.BackColor = System.Drawing.Color.Transparent
        Me.lblVereniging1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVereniging1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVereniging1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVereniging1.Location = New System.Drawing.Point(106, 92)
        Me.lblVereniging1.Name = "lblVereniging1"
        Me.lblVereniging1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVereniging1.Size = New System.Drawing.Size(402, 27)
        Me.lblVereniging1.TabIndex = 54
        Me.lblVereniging1.Text = "Vereniging1"
        '
        'lblLand1
        '
        Me.lblLand1.AutoSize = False
        Me.lblLand1.BackColor = System.Drawing.Color.Transparent
        Me.lblLand1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLand1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLand1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLand1.Location = New System.Drawing.Point(148, 124)
        Me.lblLand1.Name = "lblLand1"
        Me.lblLand1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLand1.Size = New System.Drawing.Size(360, 30)
        Me.lblLand1.TabIndex = 53
        Me.lblLand1.Text = "Land1"
        '
        'imgVlag1
        '
        Me.imgVlag1.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgVlag1.Location = New System.Drawing.Point(108, 120)
        Me.imgVlag1.Name = "imgVlag1"
        Me.imgVlag1.Size = New System.Drawing.Size(33, 25)
        Me.imgVlag1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgVlag1.TabIndex = 105
        Me.imgVlag1.TabStop = False
        '
        'imgFoto1
        '
        Me.imgFoto1.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgFoto1.Location = New System.Drawing.Point(18, 38)
        Me.imgFoto1.Name = "imgFoto1"
        Me.imgFoto1.Size = New System.Drawing.Size(80, 107)
        Me.imgFoto1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgFoto1.TabIndex = 106
        Me.imgFoto1.TabStop = False
        '
        'lblDeelnemer2
        '
        Me.lblDeelnemer2.AutoSize = False
        Me.lblDeelnemer2.BackColor = System.Drawing.Color.Transparent
        Me.lblDeelnemer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDeelnemer2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeelnemer2.ForeColor = System.Drawing.Color.Red
        Me.lblDeelnemer2.Location = New System.Drawing.Point(609, 56)
        Me.lblDeelnemer2.Name = "lblDeelnemer2"
        Me.lblDeelnemer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDeelnemer2.Size = New System.Drawing.Size(404, 30)
        Me.lblDeelnemer2.TabIndex = 51
        Me.lblDeelnemer2.Text = "Deelnemer2"
        '
        'lblVereniging2
        '
        Me.lblVereniging2.AutoSize = False
        Me.lblVereniging2.BackColor = System.Drawing.Color.Transparent
        Me.lblVereniging2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVereniging2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVereniging2.ForeColor = System.Drawing.Color.Red
        Me.lblVereniging2.Location = New System.Drawing.Point(609, 92)
        Me.lblVereniging2.Name = "lblVereniging2"
        Me.lblVereniging2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVereniging2.Size = New System.Drawing.Size(402, 27)
        Me.lblVereniging2.TabIndex = 50
        Me.lblVereniging2.Text = "Vereniging2"
        '
        'lblLand2
        '
        Me.lblLand2.AutoSize = False
        Me.lblLand2.BackColor = System.Drawing.Color.Transparent
        Me.lblLand2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLand2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLand2.ForeColor = System.Drawing.Color.Red
        Me.lblLand2.Location = New System.Drawing.Point(648, 124)
        Me.lblLand2.Name = "lblLand2"
        Me.lblLand2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLand2.Size = New System.Drawing.Size(351, 30)
        Me.lblLand2.TabIndex = 49
        Me.lblLand2.Text = "Land2"
        '
        'imgVlag2
        '
        Me.imgVlag2.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgVlag2.Location = New System.Drawing.Point(609, 120)
        Me.imgVlag2.Name = "imgVlag2"
        Me.imgVlag2.Size = New System.Drawing.Size(33, 25)
        Me.imgVlag2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgVlag2.TabIndex = 107
        Me.imgVlag2.TabStop = False
        '
        'imgFoto2
        '
        Me.imgFoto2.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgFoto2.Location = New System.Drawing.Point(517, 38)
        Me.imgFoto2.Name = "imgFoto2"
        Me.imgFoto2.Size = New System.Drawing.Size(80, 107)
        Me.imgFoto2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgFoto2.TabIndex = 108
        Me.imgFoto2.TabStop = False
        '
        'lblInformationMessage
        '
        Me.lblInformationMessage.AutoSize = False
        Me.lblInformationMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblInformationMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInformationMessage.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInformationMessage.ForeColor = System.Drawing.Color.White
        Me.lblInformationMessage.Location = New System.Drawing.Point(3, 233)
        Me.lblInformationMessage.Name = "lblInformationMessage"
        Me.lblInformationMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInformationMessage.Size = New System.Drawing.Size(1021, 22)
        Me.lblInformationMessage.TabIndex = 47
        Me.lblInformationMessage.Text = "Information message"
        Me.lblInformationMessage.TextAlignment = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlEliminationFight
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me._FrameFight_0)
        Me.DoubleBuffered = True
        Me.Name = "pnlEliminationFight"
        Me.Size = New System.Drawing.Size(1034, 264)
        CType(Me._FrameFight_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._FrameFight_0.ResumeLayout(False)
        Me._FrameFight_0.PerformLayout()
        CType(Me.cmdAutoWinner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpAcc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpAcc2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdScores2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdScores1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpAverage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpPres2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpScore2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpAverage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpPres1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpScore1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdWinner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdShow1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdShow2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRondenaam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTijd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVolgnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDeelnemer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVereniging1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLand1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgVlag1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFoto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDeelnemer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVereniging2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLand2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgVlag2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFoto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInformationMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents _FrameFight_0 As Telerik.WinControls.UI.RadPanel
    Public WithEvents cmdShow1 As Telerik.WinControls.UI.RadButton
    Public WithEvents cmdShow2 As Telerik.WinControls.UI.RadButton
    Public WithEvents lblRondenaam As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblCategorie As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblNr As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblTijd As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblVolgnummer As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblDeelnemer1 As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblVereniging1 As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblLand1 As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblChong As Telerik.WinControls.UI.RadLabel
    Public WithEvents imgVlag1 As PictureBox
    Public WithEvents imgFoto1 As PictureBox
    Public WithEvents lblDeelnemer2 As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblVereniging2 As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblLand2 As Telerik.WinControls.UI.RadLabel
    Public WithEvents lblHong As Telerik.WinControls.UI.RadLabel
    Public WithEvents imgVlag2 As PictureBox
    Public WithEvents imgFoto2 As PictureBox
    Public WithEvents lblInformationMessage As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmdWinner As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents miCHUNG As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents miHONG As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents miCHUNGWithdrawal As Telerik.WinControls.UI.RadMenuButtonItem
    Friend WithEvents miHONGWithdrawal As Telerik.WinControls.UI.RadMenuButtonItem
    Public WithEvents fpAverage2 As Telerik.WinControls.UI.RadTextBox
    Public WithEvents fpPres2 As Telerik.WinControls.UI.RadTextBox
    Public WithEvents fpScore2 As Telerik.WinControls.UI.RadTextBox
    Public WithEvents fpAverage1 As Telerik.WinControls.UI.RadTextBox
    Public WithEvents fpPres1 As Telerik.WinControls.UI.RadTextBox
    Public WithEvents fpScore1 As Telerik.WinControls.UI.RadTextBox
    Public WithEvents cmdScores2 As Telerik.WinControls.UI.RadButton
    Public WithEvents cmdScores1 As Telerik.WinControls.UI.RadButton
    Public WithEvents fpAcc1 As Telerik.WinControls.UI.RadTextBox
    Public WithEvents fpAcc2 As Telerik.WinControls.UI.RadTextBox
    Public WithEvents cmdAutoWinner As Telerik.WinControls.UI.RadButton
End Class
