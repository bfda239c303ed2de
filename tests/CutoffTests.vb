Imports Poomsae_Checkin

''' <summary>
''' The cut-off schedule (tkw_tijdplanning_poomsae) and the announcer list (TKW_Omroep_standard_2)
''' on a standard tournament with two courts, reached through Setup as the user does.
''' </summary>
Public Class CutoffTests
    Const T = "toernooi7.mdb", D1 = "2024-05-11 00:00:00"

    ''' <summary>
    ''' Courts 1 and 2 on 11 May in category group 1 (codes 16, 17, 18): court 1 holds IND-J (row 1),
    ''' PAIR-S (row 2) and the team split TEAM-M (row 3, part A; part B on court 2), and a category
    ''' of the next day (row 4); court 2 holds the cut-off/elimination IND-S (row 1), IND-V of group
    ''' 2 (row 2) and TEAM-M (row 3).
    ''' </summary>
    Private Shared Function MakeData() As DataDir
        Dim d As New DataDir()
        d.AddTournament(7, "Open Cup", New Date(2024, 5, 11), New Date(2024, 5, 12), "toernooivorm_siv")
        d.Exec(T, "insert into toernooiTKW values (?, ?, 2, '16,17,18', '20', null, null)", D1, "2024-05-12 00:00:00")
        d.Exec(T, "insert into leeftijdcategorien (id, omschrijving) values (16, 'Juniors'), (17, 'Seniors'), (18, 'Masters'), (20, 'Veterans')")
        ' category, caption, form, age category - 1, poomsaetype, start, order, participants, courts A and B, counts A and B, round 1 printed
        For Each c In {"IND-J|Individual Juniors|4|15|0|09:00|1|8|1|0|8|0|1",
                       "PAIR-S|Pair Seniors|5|16|0|09:45|2|6|1|0|3|0|0",
                       "TEAM-M|Team Masters|6|17|0|10:30|3|6|1|2|1|1|0",
                       "IND-S|Individual Seniors|4|16|2|09:00|1|4|2|0|4|0|0",
                       "IND-V|Individual Veterans|4|19|0|09:30|2|2|2|0|2|0|0",
                       "IND-M|Individual Masters|4|17|0|09:00|4|2|1|0|2|0|0"}
            Dim v = c.Split("|"c)
            d.Exec(T, "insert into poule_indeling (pouledln, fullname, toernooivorm, leeftijdcategorie, poomsaetype, categorystart, laatstebaan, aantal_deelnemers, gewenstebaan, gewenstebaan2, partijen1, partijen2, afgedruktR1, startdatum) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?)",
                   v(0), v(1), v(2), v(3), v(4), v(5), v(6), v(7), v(8), v(9), v(10), v(11), v(12), If(v(0) = "IND-M", "2024-05-12 00:00:00", D1))
        Next
        ' id, form, category, round, subround, split, start order, members, clubs, overall, ranking, offset, absent
        For Each r In {"1|4|IND-J|1|0||3|1|1|7.5|2|0|0", "2|4|IND-J|1|0||1|2|1|7.9|1|0|0", "3|4|IND-J|1|0||4|3|2|6.8|4|0|0", "4|4|IND-J|1|0||2|4|3|7.1|3|0|0",
                       "5|4|IND-J|2|0||1|2|1|7.2|1|0|0", "6|4|IND-J|2|0||2|4|3|0|0|0|0", "7|4|IND-J|2|0||3|1|1|0|0|0|0",
                       "8|4|IND-J|3|1||1|2|1|7.6|1|2|0", "9|4|IND-J|3|1||2|4|3|7.3|2|2|0",
                       "10|5|PAIR-S|1|0||1|5,6|1,1|0|0|0|0", "11|5|PAIR-S|1|0||2|7,8|2,3|0|0|0|0", "12|5|PAIR-S|1|0||3|9,10|3,3|0|0|0|0",
                       "13|6|TEAM-M|1|0|A|1|11,12,13|1,1,2|0|0|0|0", "14|6|TEAM-M|1|0|B|2|14,15,16|3,3,3|0|0|0|1", "15|6|TEAM-M|2|0||1|11,12,13|1,1,2|0|0|0|0",
                       "17|4|IND-S|1|0||1|5|1|7|1|0|0", "18|4|IND-S|1|0||2|7|2|6|2|0|0", "19|4|IND-S|3|0||1|5|1|0|0|0|0", "20|4|IND-S|3|0||2|7|2|0|0|0|0"}
            Dim v = r.Split("|"c), m = (v(7) & ",0,0").Split(","c), k = (v(8) & ",,").Split(","c)
            d.Exec(T, "insert into poomsaeresults (id, toernooivorm, dln, ronde, subronde, split, team, startvolgorde, deelnemer1, deelnemer2, deelnemer3, vereniging, vereniging2, vereniging3, totaaloverall, totaalaverage, totaalpresentatieaverage, ranking, rankingoffset, NoParticipation) values (?,?,?,?,?,?,1,?,?,?,?,?,?,?,?,?,?,?,?,?)",
                   v(0), v(1), v(2), v(3), v(4), v(5), v(6), m(0), m(1), m(2), k(0), If(k(1) = "", DBNull.Value, k(1)), If(k(2) = "", DBNull.Value, k(2)), v(9), v(9), v(9), v(10), v(11), v(12))
        Next
        For i = 1 To 16
            d.Exec(T, "insert into Toernooideelnemers (startnummer, naam_in_toernooi, verenigingsnummer) values (?, ?, 1)", i, "Name" & i)
        Next
        d.Exec(T, "insert into verenigingen values (1, 'Club Gent', 'BEL'), (2, 'Club Antwerp', 'BEL'), (3, 'TKD Utrecht', 'NED')")
        d.Exec(T, "insert into landen values ('BEL', 'Belgium', 'BEL'), ('NED', 'Netherlands', 'NED')")
        d.Exec(T, "insert into foto_deelnemers values (1, 'name1.png', ?)", New Byte() {137, 80, 78, 71})
        Return d
    End Function

    Private Shared ReadOnly Property Schedule As tkw_tijdplanning_poomsae
        Get
            Return Poomsae_Checkin.My.MyProject.Forms.tkw_tijdplanning_poomsae
        End Get
    End Property

    Private Shared ReadOnly Property Announcer As TKW_Omroep_standard_2
        Get
            Return Poomsae_Checkin.My.MyProject.Forms.TKW_Omroep_standard_2
        End Get
    End Property

    Private Shared Function Panels() As List(Of pnlCompetitorDetail)
        Return Announcer.RadScrollablePanel1.PanelContainer.Controls.OfType(Of pnlCompetitorDetail).ToList()
    End Function

    ''' <summary>Raises a control's own click handling as a mouse click does; returns the messages shown.</summary>
    Private Shared Function Click(target As Object, method As String, e As EventArgs) As List(Of String)
        Return AnswerMessageBoxes(DialogResult.OK, Sub()
                                                       target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
                                                       Pump(300)
                                                   End Sub)
    End Function

    Private Shared Function ClickCell(row As Integer, col As Integer) As List(Of String)
        Return Click(Schedule.TP2, "OnCellClick", New DataGridViewCellEventArgs(col, row))
    End Function

    ''' <summary>Settings Ok on the tournament, then a court chosen.</summary>
    Private Shared Sub OpenCourt(d As DataDir, court As Integer)
        SetupOk(d.Folder, 7, 0)
        If court = 1 Then Schedule.btnCourt1.PerformClick() Else Schedule.btnCourt2.PerformClick()
    End Sub

    ''' <summary>The values of a grid row, and the back colour names of its round cells.</summary>
    Private Shared Function Row(i As Integer) As String
        Dim cells = Schedule.TP2.Rows(i).Cells
        Return String.Join("|", cells.Select(Function(c) CStr(c.Value))) & " " & String.Join(",", cells.Skip(4).Select(Function(c) c.Style.BackColor.Name))
    End Function

    Const Empty5 = "ffffffc0,ffffffc0,ffffffc0,ffffffc0,ffffffc0"

    ' Settings Ok floats the schedule with a button per court; a court fills the grid with its
    ' categories of the play date and group; the 30-second refresh fills it again.
    <Fact>
    Public Sub CourtButtonFillsTheGridAndTheTimerRefreshesIt()
        Dim d = MakeData()
        Ui.Run(Sub()
                   OpenCourt(d, 1)
                   Assert.Equal({True, True, False, False, False, False, False}, {Schedule.btnCourt1, Schedule.btnCourt2, Schedule.btnCourt3, Schedule.btnCourt4, Schedule.btnCourt5, Schedule.btnCourt6, Schedule.btnCourt7}.Select(Function(b) b.Visible))
                   Assert.Equal("Juniors/Seniors/Masters", Schedule.lblCatgroep.Text)
                   Assert.Equal("1|Individual Juniors (8 comp.) |Cut-off|09:00 (8)|4|1/3||2| ff00a85a,Blue,ffffffc0,Magenta,ffffffc0", Row(0))
                   Assert.Equal("4|||||||| " & Empty5, Row(3))
                   Assert.True(Schedule.Timer2.Enabled)
                   Assert.Equal(30000, Schedule.Timer2.Interval)
                   d.Exec(T, "update poomsaeresults set ranking = 2, totaaloverall = 7 where id = 6")
                   Schedule.Timer2.Interval = 50
                   Pump(500)
                   Assert.StartsWith("1|Individual Juniors (8 comp.) |Cut-off|09:00 (8)|4|2/3|", Row(0))
               End Sub)
    End Sub

    ' The legend of bereken_planning: red none ranked (open/total), blue partly (done/total), magenta
    ' all ranked not printed, dark green printed, yellow on black the elimination part of round 3.
    <Fact>
    Public Sub RoundCellsAreColouredByTheirProgress()
        Dim d = MakeData()
        Ui.Run(Sub()
                   OpenCourt(d, 1)
                   Assert.EndsWith("|4|1/3||2| ff00a85a,Blue,ffffffc0,Magenta,ffffffc0", Row(0))
                   Assert.EndsWith("|3/3|||| Red,ffffffc0,ffffffc0,ffffffc0,ffffffc0", Row(1))
                   Schedule.btnCourt2.PerformClick()
                   Assert.Equal("1|Individual Seniors (4 comp.) |Cut-off/Elimination|09:00 (4)|2||2/2|| Magenta,ffffffc0,Yellow,ffffffc0,ffffffc0", Row(0))
                   Assert.Equal({Color.White, Color.Black}, {Schedule.TP2.Rows(0).Cells(4).Style.ForeColor, Schedule.TP2.Rows(0).Cells(6).Style.ForeColor})
               End Sub)
    End Sub

    ' A category takes the row of its order on the court (laatstebaan), a round the column 3 +
    ' round + subround; a round cell click maps back to round and subround. Other days and other
    ' groups leave their rows empty; a secondary court shows only the first round.
    <Fact>
    Public Sub CategoryRowAndRoundColumnMapBothWays()
        Dim d = MakeData()
        Ui.Run(Sub()
                   OpenCourt(d, 1)
                   Assert.Equal("TEAM-M", categorie_dln(3))
                   Assert.Empty(ClickCell(0, 7))
                   Assert.Equal({"IND-J", "3", "1"}, {MaincategoryDLN, CStr(Ronde), CStr(subronde)})
                   Assert.Equal({"3", "4"}, Panels().Select(Function(p) p.Ranking))
                   Schedule.btnCourt2.PerformClick()
                   Assert.Equal("2|||||||| " & Empty5, Row(1))
                   Assert.Equal("3|Team Masters (2 comp.) (B)|Split|10:30 (1)|1/2|||| Blue,ffffffc0,ffffffc0,ffffffc0,ffffffc0", Row(2))
               End Sub)
    End Sub

    ' A split category carries the letter of the part on the chosen court (A to D by gewenstebaan
    ' to gewenstebaan4) with that part's count; an unsplit one carries none.
    <Fact>
    Public Sub SplitCategoryShowsThePartOfTheCourt()
        Dim d = MakeData()
        Ui.Run(Sub()
                   OpenCourt(d, 1)
                   Assert.Equal({"", "", "A"}, {Splitindicator(1), Splitindicator(2), Splitindicator(3)})
                   Assert.StartsWith("3|Team Masters (2 comp.) (A)|Cut-off|10:30 (1)|1/2|1/1|", Row(2))
                   d.Exec(T, "update poule_indeling set gewenstebaan2 = 0, gewenstebaan4 = 2, partijen4 = 1 where pouledln = 'TEAM-M'")
                   Schedule.btnCourt2.PerformClick()
                   Assert.Equal("D", Splitindicator(3))
                   Assert.StartsWith("3|Team Masters (2 comp.) (D)|Split|10:30 (1)|", Row(2))
               End Sub)
    End Sub

    ' The competitor count of the caption: participants per entry by form type (pairs and free
    ' pairs 2, team 3, free team 5, else 1), rounded to even.
    <Fact>
    Public Sub CaptionCountsEntriesPerFormType()
        Dim d = MakeData()
        Ui.Run(Sub()
                   SetupOk(d.Folder, 7, 0)
                   For Each c In {"4 7 7", "5 7 4", "8 5 2", "6 12 4", "9 10 2", "12 3 3"}
                       Dim v = c.Split(" "c)
                       d.Exec(T, "update poule_indeling set toernooivorm = ?, aantal_deelnemers = ? where pouledln = 'IND-J'", v(0), v(1))
                       Schedule.btnCourt1.PerformClick()
                       Assert.Equal("Individual Juniors (" & v(2) & " comp.) ", Schedule.TP2.Rows(0).Cells(1).Value)
                   Next
               End Sub)
    End Sub

    ' A round cell opens the announcer list for that category and round; with the list open,
    ' another round cell tells it to reload.
    <Fact>
    Public Sub RoundCellOpensTheListOrMakesItReload()
        Dim d = MakeData()
        Ui.Run(Sub()
                   OpenCourt(d, 1)
                   Assert.Empty(ClickCell(0, 4))
                   Assert.True(IsOpenForm(Announcer))
                   Assert.Equal("Individual Juniors (8 comp.) ", Announcer.lblCategorie.Text)
                   Assert.Equal(4, Panels().Count)
                   Assert.Empty(ClickCell(1, 4))
                   Assert.Equal("", Announcer.Tag)
                   Assert.Equal("Pair Seniors (3 comp.) ", Announcer.lblCategorie.Text)
                   Assert.Equal({"Name5/Name6", "Name7/Name8", "Name9/Name10"}, Panels().Select(Function(p) p.Deelnemer))
               End Sub)
    End Sub

    ' The order column and text cells ask for a round; the elimination part of a round is refused.
    <Fact>
    Public Sub OtherCellsAndEliminationRoundsGiveTheirMessage()
        Dim d = MakeData()
        Ui.Run(Sub()
                   OpenCourt(d, 2)
                   For Each col In {0, 1, 3}
                       Assert.Equal({"Select a round to show the competitor list"}, ClickCell(0, col))
                   Next
                   Assert.Equal({"This is an elimination round and can not be completed in this module. Please select fight schedule to get to the fights"}, ClickCell(0, 6))
                   Assert.False(IsOpenForm(Announcer))
               End Sub)
    End Sub

    ' The entries of the category and round in start order with number, names, clubs, country,
    ' flag, scores and ranking, the counts, and the photo written out; teams joined by "/" with
    ' their clubs once and their split badge, and one not yet scored (no total) without scores.
    <Fact>
    Public Sub AnnouncerListsTheEntriesInStartOrder()
        Dim d = MakeData()
        d.Exec(T, "update poomsaeresults set totaaloverall = null where id = 13")
        Dim tmp = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "tmp")
        If Directory.Exists(tmp) Then Directory.Delete(tmp, True)
        Ui.Run(Sub()
                   OpenCourt(d, 1)
                   Assert.Empty(ClickCell(0, 4))
                   Assert.Equal("Selected Court 1", Announcer.cmdVeld.Text)
                   Assert.Equal({"4", "4"}, {Announcer.lblAantal.Text, Announcer.lblActief.Text})
                   Assert.Equal({"1 Name2 Club Gent BEL 7.9 1", "2 Name4 TKD Utrecht NED 7.1 3", "3 Name1 Club Gent BEL 7.5 2", "4 Name3 Club Antwerp BEL 6.8 4"},
                                Panels().Select(Function(p) String.Join(" ", p.Nummer, p.Deelnemer, p.Vereniging, p.Land, p.Overallscore, p.Ranking)))
                   Assert.All(Panels(), Sub(p) Assert.True(p.Vlag IsNot Nothing And Not p.SplitVisible And p.CompetitorOk))
                   Assert.Equal({137, 80, 78, 71}, File.ReadAllBytes(Directory.GetFiles(tmp, "*name1.png").Single()).Select(Function(b) CInt(b)))
                   Assert.Empty(ClickCell(2, 4))
                   Assert.Equal({"2", "1"}, {Announcer.lblAantal.Text, Announcer.lblActief.Text})
                   Assert.Equal({"Name11/Name12/Name13 Club Gent/Club Antwerp A Lime False", "Name14/Name15/Name16 TKD Utrecht B Yellow True"},
                                Panels().Select(Function(p) String.Join(" ", p.Deelnemer, p.Vereniging, p.Split, p.SplitColor.Name, p.CompetitorNotOk)))
                   Assert.All(Panels(), Sub(p) Assert.False(p.OverallscoreVisible Or p.RankingVisible))
               End Sub)
    End Sub

    ' The present icon marks an entry absent, the absent icon present again; each updates the
    ' database, the active count and the schedule's colours.
    <Fact>
    Public Sub PresenceIconsMarkAbsentAndPresent()
        Dim d = MakeData()
        Ui.Run(Sub()
                   OpenCourt(d, 1)
                   ClickCell(1, 4)
                   Dim p = Panels()(0)
                   ' the icons lie inside the entry's panel, where a mouse reaches them (fonts.conf)
                   Assert.All({p.imgOk, p.imgNotOk}, Sub(c) Assert.True(p.ClientRectangle.Contains(p.RectangleToClient(c.Parent.RectangleToScreen(c.Bounds)))))
                   Assert.Empty(Click(p.imgOk, "OnClick", EventArgs.Empty))
                   Assert.Equal({"True", "2", "True"}, {CStr(d.Scalar(T, "select NoParticipation from poomsaeresults where id = 10")), Announcer.lblActief.Text, CStr(p.CompetitorNotOk)})
                   Assert.EndsWith("|1/3|||| Blue,ffffffc0,ffffffc0,ffffffc0,ffffffc0", Row(1))
                   Assert.Empty(Click(p.imgNotOk, "OnClick", EventArgs.Empty))
                   Assert.Equal({"False", "3", "True"}, {CStr(d.Scalar(T, "select NoParticipation from poomsaeresults where id = 10")), Announcer.lblActief.Text, CStr(p.CompetitorOk)})
                   Assert.EndsWith("|3/3|||| Red,ffffffc0,ffffffc0,ffffffc0,ffffffc0", Row(1))
               End Sub)
    End Sub

    ' An absent entry that has a ranking can't be made present again.
    <Fact>
    Public Sub RankedEntryStaysAbsent()
        Dim d = MakeData()
        d.Exec(T, "update poomsaeresults set NoParticipation = 1 where id = 2")
        Ui.Run(Sub()
                   OpenCourt(d, 1)
                   ClickCell(0, 4)
                   Dim p = Panels()(0)
                   Assert.Equal({"3", "True"}, {Announcer.lblActief.Text, CStr(p.CompetitorNotOk)})
                   Assert.Equal({"This competitor/pair/team already completed the round and can not be made inactive anymore"}, Click(p.imgNotOk, "OnClick", EventArgs.Empty))
                   Assert.Equal({"True", "3", "True"}, {CStr(d.Scalar(T, "select NoParticipation from poomsaeresults where id = 2")), Announcer.lblActief.Text, CStr(p.CompetitorNotOk)})
               End Sub)
    End Sub
End Class
