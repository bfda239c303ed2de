Imports Poomsae_Checkin
Imports Telerik.WinControls.UI.Docking

Public Class MainTests

    ' The main window reads its settings file, shows the version, fills the forms list and
    ' floats Setup in the dock.
    <Fact>
    Public Sub MainWindowOpensWithVersionFormsListAndSetupFloating()
        Ui.Run(Sub()
                   OpenMain()
                   Assert.EndsWith("\PoomsaeCheckin.xml", Inifile.Name)
                   Assert.Equal("TaekoPlan Poomsae Checkin " & softwareversie, main.Text)
                   Assert.Equal("(17) Ilyo", poomsee(17))
                   Dim w = main.RadDock1.DockWindows.Single()
                   Assert.Equal(DockState.Floating, w.DockState)
                   Assert.Same(Poomsae_Checkin.My.MyProject.Forms.TKW_Setup1, w.Controls(0))
                   main.Close()
               End Sub)
    End Sub

    ''' <summary>The names of the forms floating in the dock of the main window.</summary>
    Friend Shared Function Hosted() As String()
        Return Main.RadDock1.DockWindows.SelectMany(Function(w) w.Controls.OfType(Of Form)()).Select(Function(f) f.Name).ToArray()
    End Function

    ' Each menu item opens its window the way the code decides, never a second copy; End
    ' Program asks and only Yes ends it.
    <Fact>
    Public Sub MenuOpensItsWindowsAndEndProgramAsksFirst()
        Ui.Run(Sub()
                   OpenMain()
                   db_toernooi = Nothing
                   Main.miSetup.PerformClick()
                   Assert.Equal({"TKW_Setup1"}, Hosted())
                   Main.miLicense.PerformClick()
                   Dim texts = AnswerMessageBoxes(DialogResult.OK, Sub()
                                                                       Main.miCutoff.PerformClick()
                                                                       Pump(300)
                                                                   End Sub)
                   Assert.Equal({"First click on 'Settings Ok' in the setup to validate the tournament"}, texts)
                   Assert.Equal({"TKW_Setup1", "TKW_license", "tkw_tijdplanning_poomsae"}, Hosted())
                   ' Fight schedule: nothing without TaekoPlan_connected, then by tournament type.
                   Main.miElimination.PerformClick()
                   Assert.Equal(3, Hosted().Length)
                   Inifile.SetValue("Algemeen", "TaekoPlan_connected", 1)
                   AnswerMessageBoxes(DialogResult.OK, Sub()
                                                           TournamentType = 1
                                                           Main.miElimination.PerformClick()
                                                           TournamentType = 0
                                                           Main.miElimination.PerformClick()
                                                           Pump(300)
                                                       End Sub)
                   Assert.Equal({"TKW_Omroep_elimination", "TKW_Omroep_standard_2"}, Hosted().Skip(3))
                   texts = AnswerMessageBoxes(DialogResult.No, Sub() Main.miExit.PerformClick())
                   Assert.Equal({"Do you want to end the checkin system"}, texts)
                   Assert.True(Main.Visible)
                   AnswerMessageBoxes(DialogResult.Yes, Sub() Main.miExit.PerformClick())
                   Pump(100)
                   Assert.Equal(0, Application.OpenForms.Count)
               End Sub)
    End Sub

    ' The licence screen shows the licence as the stand-in answers it (no licence loads),
    ' Copy puts the hardware code on the clipboard and Remove acts on no licence; in evaluation
    ' it says so and hides Remove.
    <Fact>
    Public Sub LicenceScreenShowsTheLicenceAndCopiesTheHardwareCode()
        Ui.Run(Sub()
                   OpenMain()
                   License_softwarename = "Poomsae Checkin"
                   License_emailaddress = "club@example.org"
                   License_version = "Pro"
                   Main.miLicense.PerformClick()
                   Pump(100)
                   Dim l = Poomsae_Checkin.My.MyProject.Forms.TKW_license
                   Assert.Equal({"Poomsae Checkin", "club@example.org", "Pro", GetHardwareCode(), "", "--"},
                                {l.txtLicentie.Text, l.txtEmail.Text, l.txtVersie.Text, l.txtHardwarecode.Text, l.txtExpiredate.Text, l.txtUsagedays.Text})
                   Assert.True(l.cmdVerwijder.Visible)
                   Clipboard.SetText("empty")
                   l.btnCopy.PerformClick()
                   Assert.Equal(l.txtHardwarecode.Text, Clipboard.GetText())
                   Assert.Empty(AnswerMessageBoxes(DialogResult.Yes, Sub() l.cmdVerwijder.PerformClick()))
                   Assert.True(l.Visible)
                   CType(l.TopLevelControl, Form).Close()
                   Pump(100)
                   evaluatie = True
                   Dim texts = AnswerMessageBoxes(DialogResult.OK, Sub()
                                                                       Main.miLicense.PerformClick()
                                                                       Pump(300)
                                                                   End Sub)
                   evaluatie = False
                   Assert.Equal({"In the evaluation mode you are not allowed to remove your license to install a new one"}, texts)
                   Assert.False(Poomsae_Checkin.My.MyProject.Forms.TKW_license.cmdVerwijder.Visible)
                   Main.Close()
               End Sub)
    End Sub

End Class
