''' <summary>
''' A panel that shows one competitor's details and passes its clicks on to whoever hosts it. Each
''' public property reads and writes a label, image or other child control directly, so the panel
''' keeps no copy of its own apart from the index. The index set through Index1 is copied into the
''' Tags of the two status images. A handler listening to many panels can then read sender.Tag to
''' learn which competitor's status was clicked. The two status properties keep exactly one of the
''' two images visible.
''' </summary>
Public Class pnlCompetitorDetail

    Public Event StartJuryform(ByVal sender As Object, ByVal e As EventArgs)
    Public Event ShowScores(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Passes on the original sender and event args, so a listener gets the clicked button rather
    ''' than the panel.
    ''' </summary>
    Private Sub CmdJuryform_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RaiseEvent StartJuryform(sender, e)
    End Sub
    Private Sub CmdScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RaiseEvent ShowScores(sender, e)
    End Sub
    Public Event imgOkclick(ByVal sender As Object, ByVal e As EventArgs)
    Public Event imgNotOkclick(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' The sender here is imgOk, whose Tag carries the index last set through Index1, so one
    ''' handler shared by several panels can tell them apart.
    ''' </summary>
    Private Sub imgOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgOk.Click
        RaiseEvent imgOkclick(sender, e)
    End Sub
    Private Sub imgNotOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgNotOk.Click
        RaiseEvent imgNotOkclick(sender, e)
    End Sub
    ''' <summary>
    ''' Like the other text properties below, this has no field behind it: the label's Text is the
    ''' only place the value lives, so reading it back returns whatever the label currently shows.
    ''' </summary>
    Public Property Vereniging As String
        Get
            Return lblVereniging.Text
        End Get
        Set(ByVal value As String)
            lblVereniging.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Backing field for Index1; it stays 0 until Index1 is set, and the image Tags are only filled
    ''' in by that setter.
    ''' </summary>
    Dim DetailIndex As Integer
    Public Property Index1() As Integer
        Get
            Index1 = DetailIndex
        End Get
        Set(ByVal value As Integer)
            ' Both Tags must be refreshed here, because the click events pass the images
            ' themselves as sender. Tag is typed Object, so a handler gets a boxed Integer and has
            ' to convert it. For example, Index1 = 4 makes both imgOk.Tag and imgNotOk.Tag hold 4.
            DetailIndex = value
            imgOk.Tag = DetailIndex
            imgNotOk.Tag = DetailIndex
        End Set
    End Property

    Public Property Deelnemer As String
        Get
            Return lblDeelnemer.Text
        End Get
        Set(ByVal value As String)
            lblDeelnemer.Text = value
        End Set
    End Property

    Public Property Nummer As String
        Get
            Return lblNummer.Text
        End Get
        Set(ByVal value As String)
            lblNummer.Text = value
        End Set
    End Property
    Public Property VolgNummer As String
        Get
            Return lblVolgnummer.Text
        End Get
        Set(ByVal value As String)
            lblVolgnummer.Text = value
        End Set
    End Property
    Public Property Split As String
        Get
            Return lblSplit.Text
        End Get
        Set(ByVal value As String)
            lblSplit.Text = value
        End Set
    End Property
    Public Property Land As String
        Get
            Return lblLand.Text
        End Get
        Set(ByVal value As String)
            lblLand.Text = value
        End Set
    End Property
    ''' <summary>
    ''' The colour, visibility and image properties from here on wrap single control properties in
    ''' the same way, with no checking of the value.
    ''' </summary>
    Public Property SplitColor As Color
        Get
            SplitColor = lblSplit.BackColor
        End Get
        Set(ByVal Value As Color)
            lblSplit.BackColor = Value
        End Set
    End Property
    Public Property FrameBackcolor As Color
        Get
            FrameBackcolor = frameCompetitor.BackColor
        End Get
        Set(ByVal Value As Color)
            frameCompetitor.BackColor = Value
        End Set
    End Property
    Public Property SplitVisible As Boolean
        Get
            SplitVisible = lblSplit.Visible
        End Get
        Set(ByVal Value As Boolean)
            lblSplit.Visible = Value
        End Set
    End Property
    Public Property Vlag As Image
        Get
            Vlag = imgVlag.Image
        End Get
        Set(ByVal Value As Image)
            imgVlag.Image = Value
        End Set
    End Property
    Public Property Foto As Image
        Get
            Foto = imgFoto.Image
        End Get
        Set(ByVal Value As Image)
            imgFoto.Image = Value
        End Set
    End Property
    ''' <summary>
    ''' Each score text has its own Visible property, so a score can be filled in but hidden, or
    ''' shown empty, independently of the others.
    ''' </summary>
    Public Property Ranking As String
        Get
            Return fpRanking.Text
        End Get
        Set(ByVal value As String)
            fpRanking.Text = value
        End Set
    End Property
    Public Property RankingVisible As Boolean
        Get
            Return fpRanking.Visible
        End Get
        Set(ByVal value As Boolean)
            fpRanking.Visible = value
        End Set
    End Property
    Public Property Average As String
        Get
            Return fpAverage.Text
        End Get
        Set(ByVal value As String)
            fpAverage.Text = value
        End Set
    End Property
    Public Property AverageVisible As Boolean
        Get
            Return fpAverage.Visible
        End Get
        Set(ByVal value As Boolean)
            fpAverage.Visible = value
        End Set
    End Property
    Public Property Presentation As String
        Get
            Return fpPres.Text
        End Get
        Set(ByVal value As String)
            fpPres.Text = value
        End Set
    End Property
    Public Property PresentationVisible As Boolean
        Get
            Return fpPres.Visible
        End Get
        Set(ByVal value As Boolean)
            fpPres.Visible = value
        End Set
    End Property
    Public Property Overallscore As String
        Get
            Return fpScore.Text
        End Get
        Set(ByVal value As String)
            fpScore.Text = value
        End Set
    End Property
    Public Property OverallscoreVisible As Boolean
        Get
            Return fpScore.Visible
        End Get
        Set(ByVal value As Boolean)
            fpScore.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' The setter always leaves the two images in opposite states. For example, CompetitorOk = True
    ''' shows imgOk and hides imgNotOk, so CompetitorNotOk then reads imgNotOk.Visible as False.
    ''' </summary>
    Public Property CompetitorOk As Boolean
        Get
            Return imgOk.Visible
        End Get
        Set(ByVal Value As Boolean)
            imgOk.Visible = Value
            imgNotOk.Visible = Not Value
        End Set
    End Property
    ''' <summary>
    ''' Mirror of CompetitorOk: both setters write both images, so whichever of the two properties
    ''' was set last decides which image is shown.
    ''' </summary>
    Public Property CompetitorNotOk As Boolean
        Get
            Return imgNotOk.Visible
        End Get
        Set(ByVal Value As Boolean)
            imgNotOk.Visible = Value
            imgOk.Visible = Not Value
        End Set
    End Property
End Class
