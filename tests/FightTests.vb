Imports Poomsae_Checkin

Public Class FightTests

    Private Shared ReadOnly Day1 As New Date(2020, 5, 1)

    ' Tournament 1 holds elimination categories only, tournament 2 also a cut-off one. In both the
    ' first category group (categorie '1') has fights on courts 1 and 2 on both days.
    Private Shared Function MakeData() As DataDir
        Dim d As New DataDir()
        For id = 1 To 2
            Dim db = "toernooi" & id & ".mdb"
            d.AddTournament(id, "Open " & id, Day1, Day1.AddDays(1), "toernooivorm_siv")
            d.Exec(db, "insert into toernooiTKW (start, finale, banen, stijl_catgroep1, stijl_catgroep2) values (?, ?, 2, '16 17', '30')", Day1, Day1.AddDays(1))
            d.Exec(db, "insert into leeftijdcategorien (id, omschrijving) values (16, 'Cadets'), (17, 'Juniors'), (30, 'Seniors')")
            d.Exec(db, "insert into poule_indeling (pouledln, fullname, toernooivorm, poomsaetype, gewenstebaan, startdatum) values ('E1', 'Cadets female', 4, 1, 1, ?), ('E2', 'Juniors pair', 7, 1, 2, ?)", Day1, Day1)
            If id = 2 Then d.Exec(db, "insert into poule_indeling (pouledln, fullname, toernooivorm, poomsaetype, gewenstebaan, startdatum) values ('C1', 'Seniors male', 4, 0, 1, ?)", Day1)
            d.Exec(db, "create table [schemadata-E1] (rondenummer INT, aantal_partijen INT); insert into [schemadata-E1] values (1, 8), (2, 4), (3, 2), (4, 1)")
            d.Exec(db, "create table [schemadata-E2] (rondenummer INT, aantal_partijen INT); insert into [schemadata-E2] values (1, 2), (2, 1)")
            d.Exec(db, "insert into landen values ('NL', 'Netherlands', 'NED'), ('BE', 'Belgium', 'BEL')")
            d.Exec(db, "insert into verenigingen values (1, 'TKD Utrecht', 'NL'), (2, 'TKD Gent', 'BE')")
            d.Exec(db, "insert into Toernooideelnemers (startnummer, naam_in_toernooi, verenigingsnummer) values (1, 'Anna', 1), (2, 'Bea', 2), (3, 'Cor', 1), (4, 'Dirk', 2), (5, 'Eva/Fien', 1), (6, 'Gijs/Hans', 2)")
            ' volgnummer, dln, ronde, toernooivorm, categorie, day, court, speeltijd, rondenaam, notitie, subvolgnummer, uitslag, speler1, speler2, results ids
            For Each f In {New Object() {1, "E1", 1, 4, "1", 0, 1, "01A02", "R16", "Late start", 0, Nothing, 3, 4, 13, 14},
                           New Object() {2, "E1", 1, 4, "1", 0, 1, "01A01", "R16", Nothing, 0, "", 1, 2, 11, 12},
                           New Object() {3, "E1", 1, 4, "1", 0, 1, "01A03", "R16", Nothing, 0, "1-0", 1, 3, 0, 0},
                           New Object() {4, "E1", 3, 4, "1", 0, 1, "01B01", "HF", Nothing, 1, Nothing, 1, 0, 15, 18},
                           New Object() {5, "E2", 2, 7, "1", 0, 1, "01C01", "F", Nothing, 0, Nothing, 5, 6, 16, 17},
                           New Object() {10, "E1", 2, 10, "1", 0, 1, "01D01", "X", Nothing, 0, Nothing, 3, 4, 19, 18},
                           New Object() {6, "E1", 2, 4, "1", 0, 2, "02A01", "KF", Nothing, 0, Nothing, 2, 4, 0, 0},
                           New Object() {7, "E1", 2, 4, "1", 1, 1, "01A04", "KF", Nothing, 0, Nothing, 3, 4, 0, 0},
                           New Object() {8, "E1", 1, 4, "2", 0, 1, "01A05", "R16", Nothing, 0, Nothing, 3, 4, 0, 0},
                           New Object() {9, "E1", 1, 4, "1", 0, 1, "01A06", "R16", Nothing, 0, Nothing, 2, -1, 0, 0}}
                d.Exec(db, "insert into ToernooiIndex (volgnummer, dln, ronde, toernooivorm, categorie, speeldatum, speelveld, speeltijd, partijstart, rondenaam, notitie, subvolgnummer, uitslag, speler1, speler2, poomsaeresultsid1, poomsaeresultsid2) values (?, ?, ?, ?, ?, ?, ?, ?, '10:' || substr(?, 4), ?, ?, ?, ?, ?, ?, ?, ?)",
                       f(0), f(1), f(2), f(3), f(4), Day1.AddDays(f(5)), f(6), f(7), f(7), f(8), f(9), f(10), f(11), f(12), f(13), f(14), f(15))
            Next
            ' id, overall, average, technique, presentation, ranking, forms, form 1 tech/pres, form 2 tech/pres
            For Each r In {New Object() {11, 15.2, 7.6, 3.1, 4.5, 1, 1, 3.1, 4.5, 0, 0},
                           New Object() {12, 14.0, 7.0, 2.8, 4.2, 2, 1, 2.8, 4.2, 0, 0},
                           New Object() {13, 0, 0, 0, 0, 0, 2, 3.2, 4.1, 0, 0},
                           New Object() {14, 0, 0, 0, 0, 0, 2, 0, 0, 0, 0},
                           New Object() {15, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0},
                           New Object() {19, 12.0, 6.0, 2.5, 3.5, 0, 1, 2.5, 3.5, 0, 0},
                           New Object() {18, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0},
                           New Object() {16, 16.0, 8.0, 3.1, 4.9, 2, 2, 3.0, 4.0, 3.2, 4.8},
                           New Object() {17, 16.4, 8.2, 3.3, 4.9, 1, 2, 3.1, 4.1, 3.4, 4.8}}
                d.Exec(db, "insert into PoomsaeResults_elimination values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", r)
            Next
            d.Exec(db, "update ToernooiIndex set blokkade = -1 where volgnummer = 10")
        Next
        Return d
    End Function

    Private Shared Function Panels() As List(Of pnlEliminationFight)
        Return Poomsae_Checkin.My.MyProject.Forms.TKW_Omroep_elimination.RadScrollablePanel1.PanelContainer.Controls.Cast(Of pnlEliminationFight).ToList()
    End Function

    ' Settings Ok on the elimination tournament (as on a fresh start, on court 1), with no message.
    Private Shared Sub OpenByOk(d As DataDir)
        defaultveld = 1
        Assert.Empty(AnswerMessageBoxes(DialogResult.OK, Sub() SetupOk(d.Folder, 1, 0)))
    End Sub

    ' Settings Ok on an elimination tournament opens the fight schedule of the court with the
    ' undecided fights of the play date and category group, in their order.
    <Fact>
    Public Sub SettingsOkOnAnEliminationTournamentListsTheUndecidedFights()
        Dim d = MakeData()
        Ui.Run(Sub()
                   OpenByOk(d)
                   Dim form = Poomsae_Checkin.My.MyProject.Forms.TKW_Omroep_elimination
                   Assert.True(IsOpenForm(form))
                   Assert.Equal({"Court 1", "5"}, {form.lblCourt.Text, form.lblAantal.Text})
                   Dim p = Panels()
                   Assert.Equal({"A01", "B01", "C01", "D01", "A02"}, p.Select(Function(x) x.Nr))
                   Assert.Equal({"10:01", "Anna", "TKD Utrecht", "Netherlands", "Bea", "TKD Gent", "Belgium"}, {p(0).Tijd, p(0).Deelnemer1, p(0).Vereniging1, p(0).Land1, p(0).Deelnemer2, p(0).Vereniging2, p(0).Land2})
                   Assert.NotNull(p(0).Vlag2)
                   Assert.Equal({"Anna", "Not yet known", ""}, {p(1).Deelnemer1, p(1).Deelnemer2, p(1).Land2})
                   Assert.Equal({False, Nothing}, {p(1).Show2Visible, p(1).Vlag2})
                   Assert.Equal({True, False}, {p(4).InfoVisible, p(0).InfoVisible})
                   Assert.Equal("Late start", p(4).Info)
                   Assert.Equal(SystemColors.Control, p(0).BackColor)
                   Assert.Equal(ColorTranslator.FromOle(&H80FF00), p(3).BackColor)
                   Assert.All(p(0).cmdWinner.Items.Cast(Of Telerik.WinControls.UI.RadMenuButtonItem), Sub(i) Assert.True(i.ShouldPaint, i.Text))
                   form.Close()
               End Sub)
    End Sub

    ' Only the chosen court's undecided fights are listed; Refresh, and a Tag of "Update" at the
    ' next tick, load them again. Reached as on a combined tournament: the cut-off schedule, a
    ' court, then the Fight schedule menu.
    <Fact>
    Public Sub FightScheduleOfTheCourtChosenInTheCutOffScheduleReloadsOnRefreshAndUpdate()
        Dim d = MakeData()
        Ui.Run(Sub()
                   defaultveld = 1
                   Assert.Empty(AnswerMessageBoxes(DialogResult.OK, Sub() SetupOk(d.Folder, 2, 0)))
                   main.miCutoff.PerformClick()
                   Pump(300)
                   Poomsae_Checkin.My.MyProject.Forms.tkw_tijdplanning_poomsae.btnCourt2.PerformClick()
                   Inifile.SetValue("Algemeen", "TaekoPlan_connected", 1)
                   main.miElimination.PerformClick()
                   Pump(300)
                   Dim form = Poomsae_Checkin.My.MyProject.Forms.TKW_Omroep_elimination
                   Assert.Equal({"Court 2", "1"}, {form.lblCourt.Text, form.lblAantal.Text})
                   Assert.Equal({"A01"}, Panels().Select(Function(x) x.Nr))
                   d.Exec("toernooi2.mdb", "insert into ToernooiIndex (volgnummer, dln, ronde, categorie, speeldatum, speelveld, speeltijd, rondenaam, speler1, speler2) values (20, 'E1', 2, '1', ?, 2, '02A02', 'KF', 1, 3)", Day1)
                   form.cmdRefresh.PerformClick()
                   Assert.Equal({"A01", "A02"}, Panels().Select(Function(x) x.Nr))
                   d.Exec("toernooi2.mdb", "update ToernooiIndex set uitslag = '2-1' where volgnummer = 6")
                   form.Tag = "Update"
                   Pump(6500)
                   Assert.Equal({"A02"}, Panels().Select(Function(x) x.Nr))
                   Assert.Equal({"1", ""}, {form.lblAantal.Text, form.Tag})
                   form.Close()
               End Sub)
    End Sub

    ' Round names: "Round of" twice the round's fights in the category's bracket table; the
    ' round code gives Preliminary (R..), Quarter Final, Semi final or Final, an unknown code
    ' keeps the previous fight's; a subvolgnummer adds the category's full name.
    <Fact>
    Public Sub RoundNamesComeFromTheBracketAndTheRoundCode()
        Dim d = MakeData()
        d.Exec("toernooi1.mdb", "update ToernooiIndex set speelveld = 1, speeltijd = '01E01' where volgnummer = 6")
        Ui.Run(Sub()
                   OpenByOk(d)
                   Dim p = Panels()
                   Assert.Equal({"Round of 16", "Round of 4", "Round of 2", "Round of 8", "Round of 8", "Round of 16"}, p.Select(Function(x) x.Rondenaam))
                   Assert.Equal({"Cadets female, Preliminary ", "Cadets female, Semi final (Cadets female) ", "Juniors pair, Final ", "Cadets female, Final ", "Cadets female, Quarter Final ", "Cadets female, Preliminary "}, p.Select(Function(x) x.Categorie))
                   Poomsae_Checkin.My.MyProject.Forms.TKW_Omroep_elimination.Close()
               End Sub)
    End Sub

    ' Each side: scores and averages only once scored, presentation and technique in the order of
    ' the form type (4-6, 7-9, else left as they were), ranking 1 highlighted, and the form status;
    ' a side without its result row (18) is left as it was.
    <Fact>
    Public Sub ScoresWinnerAndFormStatusPerSide()
        Dim d = MakeData()
        d.Exec("toernooi1.mdb", "delete from PoomsaeResults_elimination where id = 18")
        Ui.Run(Sub()
                   OpenByOk(d)
                   Dim p = Panels()
                   Dim n = Function(v As Double) FixNumericOutput(v, decimalen)
                   ' form type 4: presentation, then technique
                   Assert.Equal({n(15.2), n(7.6), n(4.5), n(3.1), n(14.0), n(7.0), n(4.2), n(2.8)}, {p(0).Score1, p(0).Average1, p(0).Pres1, p(0).Acc1, p(0).Score2, p(0).Average2, p(0).Pres2, p(0).Acc2})
                   ' form type 7: technique, then presentation
                   Assert.Equal({n(3.1), n(4.9), n(3.3), n(4.9)}, {p(2).Pres1, p(2).Acc1, p(2).Pres2, p(2).Acc2})
                   ' form type 10: both stay as designed
                   Assert.Equal({n(12.0), "0", "0"}, {p(3).Score1, p(3).Pres1, p(3).Acc1})
                   Assert.Equal({True, True, False, False, False}, {p(0).Score1Visible, p(0).Pres2Visible, p(1).Score1Visible, p(4).Average1Visible, p(4).Acc2Visible})
                   Assert.Equal({Color.Lime, Color.Transparent, Color.Transparent, Color.Lime}, {p(0).ChongBackcolor, p(0).hongBackcolor, p(2).ChongBackcolor, p(2).hongBackcolor})
                   Assert.Equal({"Forms completed", "SHOW FORM (1)", "SHOW FORM (2)", "SHOW FORM (1)", "Forms completed"}, {p(0).ShowForm1Text, p(1).ShowForm1Text, p(4).ShowForm1Text, p(4).ShowForm2Text, p(2).ShowForm2Text})
                   Assert.Equal({Color.Lime, Color.Lime}, {p(0).ShowForm2Backcolor, p(2).ShowForm1Backcolor})
                   Poomsae_Checkin.My.MyProject.Forms.TKW_Omroep_elimination.Close()
               End Sub)
    End Sub

End Class
