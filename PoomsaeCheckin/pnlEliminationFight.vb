''' <summary>
''' Panel for one elimination match between two competitors. Its properties read and write the
''' panel's labels, picture boxes, score fields and buttons directly, and its click handlers turn
''' button and menu clicks into the panel's own events. A host fills in names, clubs, countries,
''' photos, flags and scores through the properties. It also sets the panel's Tag and Index1 so that
''' a later click can be traced back to this match. Each click handler first copies the panel's Tag
''' onto the clicked control and then raises its event with that control as sender, so a listener
''' can read the identifier from the sender's Tag.
''' </summary>
Public Class pnlEliminationFight

    ''' <summary>
    ''' Backing value for Index1; the Index1 setter also copies it into the Tag of cmdShow1,
    ''' cmdShow2 and cmdWinner.
    ''' </summary>
    Private DetailIndex As Integer
    ''' <summary>
    ''' Backing values for ID1 and ID2; they are only stored and returned, and no control or handler
    ''' in this class reads them.
    ''' </summary>
    Private DetailID1 As Integer
    Private DetailID2 As Integer

    ''' <summary>
    ''' Each event raised here comes from a click handler below, which passes the clicked control as
    ''' sender and the WinForms EventArgs unchanged.
    ''' </summary>
    Event StartJuryform1(sender As Object, e As System.EventArgs)
    Event StartJuryform2(sender As Object, e As System.EventArgs)
    Event ShowScore1(sender As Object, e As System.EventArgs)
    Event ShowScore2(sender As Object, e As System.EventArgs)
    Event SetWinner(sender As Object, e As System.EventArgs)
    ''' <summary>
    ''' CHUNG and HONG name the two sides; the WD variants are raised by the withdrawal menu items,
    ''' and each of these four events has its own menu item click handler.
    ''' </summary>
    Event SetWinnerCHUNG(sender As Object, e As System.EventArgs)
    Event SetWinnerHONG(sender As Object, e As System.EventArgs)
    Event SetWinnerCHUNGWD(sender As Object, e As System.EventArgs)
    Event SetWinnerHONGWD(sender As Object, e As System.EventArgs)
    Event SetAutoWinner(sender As Object, e As System.EventArgs)

    ''' <summary>
    ''' Each text property from here on passes straight through to a control's Text, so reading it
    ''' returns whatever the control shows now and there is no separate stored copy to keep in sync.
    ''' </summary>
    Public Property Vereniging1() As String
        Get
            Vereniging1 = Me.lblVereniging1.Text
        End Get
        Set(ByVal Value As String)
            Me.lblVereniging1.Text = Value
        End Set
    End Property

    Public Property Vereniging2() As String
        Get
            Vereniging2 = Me.lblVereniging2.Text
        End Get
        Set(ByVal Value As String)
            Me.lblVereniging2.Text = Value
        End Set
    End Property

    Public Property Deelnemer1() As String
        Get
            Deelnemer1 = Me.lblDeelnemer1.Text
        End Get
        Set(ByVal Value As String)
            Me.lblDeelnemer1.Text = Value
        End Set
    End Property

    Public Property Deelnemer2() As String
        Get
            Deelnemer2 = Me.lblDeelnemer2.Text
        End Get
        Set(ByVal Value As String)
            Me.lblDeelnemer2.Text = Value
        End Set
    End Property

    Public Property Land1() As String
        Get
            Land1 = Me.lblLand1.Text
        End Get
        Set(ByVal Value As String)
            Me.lblLand1.Text = Value
        End Set
    End Property

    Public Property Land2() As String
        Get
            Land2 = Me.lblLand2.Text
        End Get
        Set(ByVal Value As String)
            Me.lblLand2.Text = Value
        End Set
    End Property

    Public Property Volgnummer() As String
        Get
            Volgnummer = Me.lblVolgnummer.Text
        End Get
        Set(ByVal Value As String)
            Me.lblVolgnummer.Text = Value
        End Set
    End Property

    Public Property Nr() As String
        Get
            Nr = Me.lblNr.Text
        End Get
        Set(ByVal Value As String)
            Me.lblNr.Text = Value
        End Set
    End Property

    Public Property Categorie() As String
        Get
            Categorie = Me.lblCategorie.Text
        End Get
        Set(ByVal Value As String)
            Me.lblCategorie.Text = Value
        End Set
    End Property

    Public Property Rondenaam() As String
        Get
            Rondenaam = Me.lblRondenaam.Text
        End Get
        Set(ByVal Value As String)
            Me.lblRondenaam.Text = Value
        End Set
    End Property

    Public Property Tijd() As String
        Get
            Tijd = Me.lblTijd.Text
        End Get
        Set(ByVal Value As String)
            Me.lblTijd.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Image properties pass the Image object to and from the picture box; setting one replaces
    ''' what is shown, and this code does not dispose the previous image.
    ''' </summary>
    Public Property Foto1() As Image
        Get
            Foto1 = Me.imgFoto1.Image
        End Get
        Set(ByVal Value As Image)
            Me.imgFoto1.Image = Value
        End Set
    End Property

    Public Property Foto2() As Image
        Get
            Foto2 = Me.imgFoto2.Image
        End Get
        Set(ByVal Value As Image)
            Me.imgFoto2.Image = Value
        End Set
    End Property

    Public Property Vlag1() As Image
        Get
            Vlag1 = Me.imgVlag1.Image
        End Get
        Set(ByVal Value As Image)
            Me.imgVlag1.Image = Value
        End Set
    End Property

    Public Property Vlag2() As Image
        Get
            Vlag2 = Me.imgVlag2.Image
        End Get
        Set(ByVal Value As Image)
            Me.imgVlag2.Image = Value
        End Set
    End Property

    Public Property Info() As String
        Get
            Info = Me.lblInformationMessage.Text
        End Get
        Set(ByVal Value As String)
            Me.lblInformationMessage.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Average1 and Average1Value both read and write fpAverage1.Text, so they are interchangeable:
    ''' setting Average1Value to "8.2" makes Average1 return "8.2" as well. The same pairing holds
    ''' for Average2, Acc1, Acc2, Pres1 and Pres2.
    ''' </summary>
    Public Property Average1() As String
        Get
            Average1 = Me.fpAverage1.Text
        End Get
        Set(ByVal Value As String)
            Me.fpAverage1.Text = Value
        End Set
    End Property
    Public Property Average1Value() As String
        Get
            Average1Value = Me.fpAverage1.Text
        End Get
        Set(ByVal Value As String)
            Me.fpAverage1.Text = Value
        End Set
    End Property

    Public Property Average2() As String
        Get
            Average2 = Me.fpAverage2.Text
        End Get
        Set(ByVal Value As String)
            Me.fpAverage2.Text = Value
        End Set
    End Property

    Public Property Average2Value() As String
        Get
            Average2Value = Me.fpAverage2.Text
        End Get
        Set(ByVal Value As String)
            Me.fpAverage2.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Score fields have no Value twin, so Score1 and Score2 are the only properties that reach
    ''' fpScore1.Text and fpScore2.Text.
    ''' </summary>
    Public Property Score1() As String
        Get
            Score1 = Me.fpScore1.Text
        End Get
        Set(ByVal Value As String)
            Me.fpScore1.Text = Value
        End Set
    End Property

    Public Property Score2() As String
        Get
            Score2 = Me.fpScore2.Text
        End Get
        Set(ByVal Value As String)
            Me.fpScore2.Text = Value
        End Set
    End Property

    Public Property Acc1() As String
        Get
            Acc1 = Me.fpAcc1.Text
        End Get
        Set(ByVal Value As String)
            Me.fpAcc1.Text = Value
        End Set
    End Property

    Public Property Acc1Value() As String
        Get
            Acc1Value = Me.fpAcc1.Text
        End Get
        Set(ByVal Value As String)
            Me.fpAcc1.Text = Value
        End Set
    End Property

    Public Property Acc2() As String
        Get
            Acc2 = Me.fpAcc2.Text
        End Get
        Set(ByVal Value As String)
            Me.fpAcc2.Text = Value
        End Set
    End Property

    Public Property Acc2Value() As String
        Get
            Acc2Value = Me.fpAcc2.Text
        End Get
        Set(ByVal Value As String)
            Me.fpAcc2.Text = Value
        End Set
    End Property

    Public Property Pres1() As String
        Get
            Pres1 = Me.fpPres1.Text
        End Get
        Set(ByVal Value As String)
            Me.fpPres1.Text = Value
        End Set
    End Property

    Public Property Pres1Value() As String
        Get
            Pres1Value = Me.fpPres1.Text
        End Get
        Set(ByVal Value As String)
            Me.fpPres1.Text = Value
        End Set
    End Property

    Public Property Pres2() As String
        Get
            Pres2 = Me.fpPres2.Text
        End Get
        Set(ByVal Value As String)
            Me.fpPres2.Text = Value
        End Set
    End Property

    Public Property Pres2Value() As String
        Get
            Pres2Value = Me.fpPres2.Text
        End Get
        Set(ByVal Value As String)
            Me.fpPres2.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Visibility properties toggle each score, average, presentation and accuracy field on its
    ''' own; hiding a field keeps its text, so making it visible again shows the earlier value.
    ''' </summary>
    Public Property Score1Visible() As Boolean
        Get
            Score1Visible = Me.fpScore1.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.fpScore1.Visible = Value
        End Set
    End Property

    Public Property Score2Visible() As Boolean
        Get
            Score2Visible = Me.fpScore2.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.fpScore2.Visible = Value
        End Set
    End Property
    Public Property Average1Visible() As Boolean
        Get
            Average1Visible = Me.fpAverage1.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.fpAverage1.Visible = Value
        End Set
    End Property

    Public Property Average2Visible() As Boolean
        Get
            Average2Visible = Me.fpAverage2.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.fpAverage2.Visible = Value
        End Set
    End Property
    Public Property Pres1Visible() As Boolean
        Get
            Pres1Visible = Me.fpPres1.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.fpPres1.Visible = Value
        End Set
    End Property

    Public Property Pres2Visible() As Boolean
        Get
            Pres2Visible = Me.fpPres2.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.fpPres2.Visible = Value
        End Set
    End Property
    Public Property Acc1Visible() As Boolean
        Get
            Acc1Visible = Me.fpAcc1.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.fpAcc1.Visible = Value
        End Set
    End Property

    Public Property Acc2Visible() As Boolean
        Get
            Acc2Visible = Me.fpAcc2.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.fpAcc2.Visible = Value
        End Set
    End Property

    Public Property InfoVisible() As Boolean
        Get
            InfoVisible = Me.lblInformationMessage.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.lblInformationMessage.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored field rather than a button Tag, so it still reports the
    ''' assigned index after a click has replaced the show buttons' Tags.
    ''' </summary>
    Public Property Index1() As Integer
        Get
            Index1 = DetailIndex
        End Get
        Set(ByVal Value As Integer)
            DetailIndex = Value
            ' For cmdShow1 and cmdShow2, these Tags last only until the button is clicked, because
            ' their click handlers copy the panel's Tag over them. Example: with Index1 = 3 and
            ' panel Tag = 7, cmdShow1.Tag is 3 until it is clicked and 7 afterwards. No handler in
            ' this class changes cmdWinner.Tag, so that button keeps DetailIndex.
            Me.cmdShow1.Tag = DetailIndex
            Me.cmdShow2.Tag = DetailIndex
            Me.cmdWinner.Tag = DetailIndex
        End Set
    End Property

    Public Property ID1() As Integer
        Get
            ID1 = DetailID1
        End Get
        Set(ByVal Value As Integer)
            DetailID1 = Value
        End Set
    End Property

    Public Property ID2() As Integer
        Get
            ID2 = DetailID2
        End Get
        Set(ByVal Value As Integer)
            DetailID2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Caption properties relabel the show and winner buttons; they change only the text, not which
    ''' event a click raises.
    ''' </summary>
    Public Property ShowForm1Text() As String
        Get
            ShowForm1Text = Me.cmdShow1.Text
        End Get
        Set(ByVal Value As String)
            Me.cmdShow1.Text = Value
        End Set
    End Property

    Public Property ShowForm2Text() As String
        Get
            ShowForm2Text = Me.cmdShow2.Text
        End Get
        Set(ByVal Value As String)
            Me.cmdShow2.Text = Value
        End Set
    End Property

    Public Property WinnerText() As String
        Get
            WinnerText = Me.cmdWinner.Text
        End Get
        Set(ByVal Value As String)
            Me.cmdWinner.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Hiding the winner or show buttons stops them from being clicked, so their events cannot be
    ''' raised through the user interface while hidden.
    ''' </summary>
    Public Property WinnerVisible() As Boolean
        Get
            WinnerVisible = Me.cmdWinner.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.cmdWinner.Visible = Value
        End Set
    End Property


    Public Property Show1Visible() As Boolean
        Get
            Show1Visible = Me.cmdShow1.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.cmdShow1.Visible = Value
        End Set
    End Property

    Public Property Show2Visible() As Boolean
        Get
            Show2Visible = Me.cmdShow2.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.cmdShow2.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' The four Color properties colour the two show buttons and the Chong and Hong side labels; no
    ''' other control's colour is exposed.
    ''' </summary>
    Public Property ShowForm1Backcolor() As Color
        Get
            ShowForm1Backcolor = Me.cmdShow1.BackColor
        End Get
        Set(ByVal Value As Color)
            Me.cmdShow1.BackColor = Value
        End Set
    End Property

    Public Property ShowForm2Backcolor() As Color
        Get
            ShowForm2Backcolor = Me.cmdShow2.BackColor
        End Get
        Set(ByVal Value As Color)
            Me.cmdShow2.BackColor = Value
        End Set
    End Property

    Public Property ChongBackcolor() As Color
        Get
            ChongBackcolor = Me.lblChong.BackColor
        End Get
        Set(ByVal Value As Color)
            Me.lblChong.BackColor = Value
        End Set
    End Property
    Public Property hongBackcolor() As Color
        Get
            hongBackcolor = Me.lblHong.BackColor
        End Get
        Set(ByVal Value As Color)
            Me.lblHong.BackColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Copying Me.Tag onto the button before raising makes sender.Tag carry the panel's identifier,
    ''' so one listener shared by many panels can tell which panel fired. The copy must come before
    ''' RaiseEvent, because listeners run synchronously inside it and would otherwise see the
    ''' button's earlier Tag.
    ''' </summary>
    Private Sub cmdshow1_click(ByVal sender As System.Object, e As System.EventArgs) Handles cmdShow1.Click
        Me.cmdShow1.Tag = Me.Tag
        RaiseEvent StartJuryform1(sender, e)
    End Sub

    Private Sub cmdshow2_click(ByVal sender As System.Object, e As System.EventArgs) Handles cmdShow2.Click
        Me.cmdShow2.Tag = Me.Tag
        RaiseEvent StartJuryform2(sender, e)
    End Sub

    ''' <summary>
    ''' Score buttons follow the same copy-then-raise pattern; their Tags are set only in these
    ''' handlers.
    ''' </summary>
    Private Sub cmdScores1_click(ByVal sender As System.Object, e As System.EventArgs) Handles cmdScores1.Click
        Me.cmdScores1.Tag = Me.Tag
        RaiseEvent ShowScore1(sender, e)
    End Sub

    Private Sub cmdScores2_click(ByVal sender As System.Object, e As System.EventArgs) Handles cmdScores2.Click
        Me.cmdScores2.Tag = Me.Tag
        RaiseEvent ShowScore2(sender, e)
    End Sub

    ''' <summary>
    ''' Menu-item handlers use the same pattern, so here sender is the menu item itself and its Tag
    ''' holds the panel's Tag at the moment of the click.
    ''' </summary>
    Private Sub miCHUNG_click(ByVal sender As System.Object, e As System.EventArgs) Handles miCHUNG.Click
        Me.miCHUNG.Tag = Me.Tag
        RaiseEvent SetWinnerCHUNG(sender, e)
    End Sub

    Private Sub miHONG_click(ByVal sender As System.Object, e As System.EventArgs) Handles miHONG.Click
        Me.miHONG.Tag = Me.Tag
        RaiseEvent SetWinnerHONG(sender, e)
    End Sub

    ''' <summary>
    ''' Withdrawal items carry the panel Tag the same way and raise a separate event, so a listener
    ''' can tell a withdrawal from an ordinary win for the same side.
    ''' </summary>
    Private Sub miCHUNGWD_click(ByVal sender As System.Object, e As System.EventArgs) Handles miCHUNGWithdrawal.Click
        Me.miCHUNGWithdrawal.Tag = Me.Tag
        RaiseEvent SetWinnerCHUNGWD(sender, e)
    End Sub

    Private Sub miHONGWD_click(ByVal sender As System.Object, e As System.EventArgs) Handles miHONGWithdrawal.Click
        Me.miHONGWithdrawal.Tag = Me.Tag
        RaiseEvent SetWinnerHONGWD(sender, e)
    End Sub

    ''' <summary>
    ''' The automatic winner request carries the panel Tag the same way; choosing the winner is left
    ''' to whoever handles SetAutoWinner, since the panel itself compares no scores.
    ''' </summary>
    Private Sub cmdAutoWinner_click(ByVal sender As System.Object, e As System.EventArgs) Handles cmdAutoWinner.Click
        Me.cmdAutoWinner.Tag = Me.Tag
        RaiseEvent SetAutoWinner(sender, e)
    End Sub
End Class
