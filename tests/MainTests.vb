Imports Poomsae_Checkin
Imports Telerik.WinControls.UI.Docking

Public Class MainTests

    ' J2: the main window reads its settings file, shows the version, fills the forms list and
    ' floats Setup in the dock.
    <Fact>
    Public Sub MainWindowOpensWithVersionFormsListAndSetupFloating()
        Ui.Run(Sub()
                   OpenMain()
                   Dim main = Poomsae_Checkin.My.MyProject.Forms.TKW_Main
                   Assert.EndsWith("\PoomsaeCheckin.xml", Inifile.Name)
                   Assert.Equal("TaekoPlan Poomsae Checkin " & softwareversie, main.Text)
                   Assert.Equal("(17) Ilyo", poomsee(17))
                   Dim w = main.RadDock1.DockWindows.Single()
                   Assert.Equal(DockState.Floating, w.DockState)
                   Assert.Same(Poomsae_Checkin.My.MyProject.Forms.TKW_Setup1, w.Controls(0))
                   main.Close()
               End Sub)
    End Sub

End Class
