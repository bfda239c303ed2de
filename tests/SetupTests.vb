Imports Poomsae_Checkin
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Public Class SetupTests

    ''' <summary>
    ''' A data directory with a standard (1), an elimination (2), a combined (3) tournament, one with
    ''' a three-digit id and no pools (123) and one without a poomsae form flag (4).
    ''' </summary>
    Private Shared Function Data() As DataDir
        Dim d As New DataDir()
        Add(d, 1, "Open Cup", #10/12/2024#, #10/12/2024#, {"1617", "", "", ""}, 0, 0)
        Add(d, 2, "Elim Cup", #10/12/2024#, #10/13/2024#, {"16", "", "17", ""}, 1)
        Add(d, 3, "Both Cup", Today.AddDays(-1), Today.AddDays(1), {"18", "", "", ""}, 0, 1)
        Add(d, 123, "Empty Cup", #1/5/2025#, #1/5/2025#, {"", "", "", ""})
        d.AddTournament(4, "Kyorugi", #10/12/2024#, #10/12/2024#)
        Return d
    End Function

    ''' <summary>Lists a tournament with its record, three age categories and pools of the given types on court 1.</summary>
    Private Shared Sub Add(d As DataDir, id As Integer, naam As String, start As Date, finale As Date, groups As String(), ParamArray types As Integer())
        Dim f = "toernooi" & id & ".mdb"
        d.AddTournament(id, naam, start, finale, "toernooivorm_spv")
        d.Exec(f, "insert into toernooiTKW values (?, ?, ?, ?, ?, ?, ?)", start, finale, id + 1, groups(0), groups(1), groups(2), groups(3))
        d.Exec(f, "insert into leeftijdcategorien (id, omschrijving) values (16, 'Cadets'), (17, 'Juniors'), (18, 'Seniors')")
        For i = 0 To types.Length - 1
            d.Exec(f, "insert into poule_indeling (pouledln, poomsaetype, gewenstebaan) values (?, ?, 1)", "P" & i, types(i))
        Next
    End Sub

    Private Shared Function Saved(entry As String) As String
        Return Inifile.GetValue("Algemeen", entry, "")
    End Function

    Private Shared Function Labels() As String()
        Return Setup.cmbToernooi.Items.Cast(Of RadListDataItem).Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>The texts of the popups open now, oldest first.</summary>
    Private Shared Function Popups() As String()
        Return Application.OpenForms.Cast(Of Form).Where(Function(f) f.TopMost AndAlso f.Controls.Count = 1 AndAlso TypeOf f.Controls(0) Is Label).Select(Function(f) f.Controls(0).Text).ToArray()
    End Function

    Private Shared Function Floated(frm As Form) As Boolean
        Return Main.RadDock1.DockWindows.Any(Function(w) w.DockState = Docking.DockState.Floating AndAlso w.Controls(0) Is frm)
    End Function

    ' Apply saves the folder and fills the list with the poomsae tournaments, labelled
    ' "NN name (date)"; Setup opened again applies the saved folder and selects the saved tournament.
    <Fact>
    Public Sub ApplyFillsTournamentListAndReselectsSavedTournament()
        Dim d = Data()
        Ui.Run(Sub()
                   OpenMain()
                   ApplyDataDir(d.Folder)
                   Assert.Equal(d.Folder, Saved("data directory"))
                   Assert.Equal({"01 Open Cup (" & #10/12/2024#.ToShortDateString() & ")", "02 Elim Cup (12-10 upto 13-10)", "03 Both Cup (" & Format(Today.AddDays(-1), "dd-MM") & " upto " & Format(Today.AddDays(1), "dd-MM") & ")", "23 Empty Cup (" & #1/5/2025#.ToShortDateString() & ")"}, Labels())
                   Assert.Equal(-1, Setup.cmbToernooi.SelectedIndex)
                   Assert.Equal("Saved tournament is not available in this data directory", Main.RadDesktopAlert1.ContentText)
                   Setup.cmbToernooi.SelectedIndex = 1
                   Setup.Close()
                   Pump(100)
                   Main.miSetup.PerformClick()
                   Pump(300)
                   Assert.Equal(d.Folder, Setup.txtDatadir.Value)
                   Assert.Equal("02 Elim Cup (12-10 upto 13-10)", Setup.cmbToernooi.Text)
               End Sub)
    End Sub

    ' A folder without tkw2002.mdb, or on a server that can't be reached, fills and saves nothing.
    <Fact>
    Public Sub ApplyRefusesFolderWithoutCentralDatabase()
        Dim d As New DataDir()
        File.Delete(Path.Combine(d.Folder, "tkw2002.mdb"))
        Ui.Run(Sub()
                   OpenMain()
                   ApplyDataDir(d.Folder)
                   Assert.Equal({"The path to the data directory is not correct"}, Popups())
                   Assert.Empty(Setup.cmbToernooi.Items)
                   Assert.Equal("", Saved("data directory"))
                   Dim t = Stopwatch.StartNew()
                   ApplyDataDir("\\nohost.invalid\share\data")
                   Assert.InRange(t.ElapsedMilliseconds, 0, 3000)
                   Assert.Equal({"The path to the data directory is not correct", "The data directory is on a network connection that is not available", "The path to the data directory is not correct"}, Popups())
                   Assert.Equal("", Setup.txtDatadir.Value)
                   Assert.Empty(Setup.cmbToernooi.Items)
                   Assert.Equal("", Saved("data directory"))
               End Sub)
    End Sub

    ' Choosing a tournament saves it and shows its play date, type, courts and category groups.
    <Fact>
    Public Sub ChoosingTournamentShowsDateTypeCourtsAndGroups()
        Dim d = Data()
        Ui.Run(Sub()
                   OpenMain()
                   ApplyDataDir(d.Folder)
                   Setup.cmbToernooi.SelectedIndex = 1
                   Assert.Equal("2", Saved("Toernooiid"))
                   Assert.Equal(#10/12/2024#, Setup.dtSpeeldatum.Value)
                   Assert.Equal("Elimination poomsae", Setup.lblType.Text)
                   Assert.Equal(1, TournamentType)
                   Assert.Equal("3", Setup.txtVelden.Text)
                   Assert.Equal({"Cadets", "Juniors"}, Setup.cmbCategorygroup.Items.Cast(Of RadListDataItem).Select(Function(i) i.Text))
                   Assert.Equal(-1, Setup.cmbCategorygroup.SelectedIndex)
               End Sub)
    End Sub

    ' The type follows the pool counts (none keeps the last), the date is today within the
    ' tournament, and a single category group is selected at once.
    <Fact>
    Public Sub TypeDateAndGroupsFollowTheTournament()
        Dim d = Data()
        Ui.Run(Sub()
                   OpenMain()
                   ApplyDataDir(d.Folder)
                   Setup.cmbToernooi.SelectedIndex = 0
                   Assert.Equal({"Standard poomsae", "0"}, {Setup.lblType.Text, CStr(TournamentType)})
                   Assert.Equal({"Cadets/Juniors", "1", "1617"}, {SelectedCatgroupText, CStr(SelectedCatgroup), SelectedCatgroupData})
                   Setup.cmbToernooi.SelectedIndex = 2
                   Assert.Equal({"Combined poomsae (Standard/Elimination)", "2"}, {Setup.lblType.Text, CStr(TournamentType)})
                   Assert.Equal(Today, Setup.dtSpeeldatum.Value)
                   Assert.Equal("Seniors", Setup.cmbCategorygroup.Text)
                   Setup.cmbToernooi.SelectedIndex = 3
                   Assert.Equal({"Combined poomsae (Standard/Elimination)", "2"}, {Setup.lblType.Text, CStr(TournamentType)})
                   Assert.Equal("124", Setup.txtVelden.Text)
                   Assert.Empty(Setup.cmbCategorygroup.Items)
               End Sub)
    End Sub

    ' Settings Ok saves the choice, closes Setup and floats the schedule of the type (a message
    ' of the schedule itself is answered: its content is tested with it).
    <Fact>
    Public Sub SettingsOkSavesAndOpensScheduleOfTheType()
        Dim d = Data()
        Ui.Run(Sub()
                   AnswerMessageBoxes(DialogResult.OK, Sub() SetupOk(d.Folder, 1))
                   Assert.Equal({"1", "01 Open Cup (" & #10/12/2024#.ToShortDateString() & ")", "0"}, {Saved("Toernooiid"), Saved("Toernooinaam"), Saved("Categoriegroep")})
                   Assert.Equal(#10/12/2024#, CDate(Saved("Speeldatum")))
                   Assert.False(Application.OpenForms.OfType(Of TKW_Setup1).Any())
                   Assert.True(Floated(Poomsae_Checkin.My.MyProject.Forms.tkw_tijdplanning_poomsae))
                   Assert.Equal({ElementVisibility.Visible, ElementVisibility.Collapsed}, {Main.miCutoff.Visibility, Main.miElimination.Visibility})
                   AnswerMessageBoxes(DialogResult.OK, Sub() SetupOk(d.Folder, 2))
                   Assert.True(Floated(Poomsae_Checkin.My.MyProject.Forms.TKW_Omroep_elimination))
                   Assert.Equal({ElementVisibility.Collapsed, ElementVisibility.Visible}, {Main.miCutoff.Visibility, Main.miElimination.Visibility})
               End Sub)
    End Sub

    ' Combined: the menu items follow what the default court has (standard pools, elimination fights).
    <Fact>
    Public Sub SettingsOkForCombinedShowsMenuByDefaultCourt()
        Dim d = Data()
        d.Exec("toernooi3.mdb", "insert into ToernooiIndex (volgnummer, speelveld) values (1, 2)")
        Ui.Run(Sub()
                   For Each veld In {1, 2, 0}
                       defaultveld = veld
                       SetupOk(d.Folder, 3)
                       Assert.Equal({veld = 1, veld = 2}, {Main.miCutoff.Visibility = ElementVisibility.Visible, Main.miElimination.Visibility = ElementVisibility.Visible})
                   Next
               End Sub)
    End Sub

End Class
