' Hosts the check-in program's docked windows inside a Telerik RadDock and routes menu choices to
' them. The constructor blocks redocking by drag. Loading closes the splash, points the shared
' settings file at an XML file beside the executable, fills the shared poomsae name table and
' opens the setup window. Most menu items open their window through ShowHostWindow, guarded by
' IsOpenForm so an already open window is not opened again. Closing a dock window also closes the
' open form whose title matches and then raises a shared flag.
Imports System.ComponentModel
Imports Telerik.WinControls.UI.Docking
Imports Telerik.WinControls.UI

Friend Class TKW_Main
    Inherits Telerik.WinControls.UI.RadForm

    Public minsize As New Size
    ''' <summary>
    ''' Stays True from construction until the Shown event clears it.
    ''' </summary>
    Dim formload As Boolean = True

#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The drag service is taken from RadDock1, so the handler and edge setting apply only to
        ' drags within this dock.
        Dim dragSvc As DragDropService = Me.RadDock1.GetService(Of DragDropService)()
        AddHandler dragSvc.PreviewDockPosition, AddressOf service_PreviewDockPosition
        dragSvc.AllowedDockManagerEdges = CType(-32, AllowedDockPosition)
    End Sub

#End Region
    Private Sub TKW_Main_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load


        Dim sTemp As String = ""
        Dim sUitvoer As String = ""
        Dim opt As Integer = 0
        ' Any failing step below is skipped and loading carries on, so a splash that is already
        ' closed does not stop startup.
        On Error Resume Next
        ' Showing the main form before closing the splash and calling DoEvents lets it paint
        ' before the splash disappears.
        Me.Show()
        TKW_splash.Close()
        Application.DoEvents()
        Inifile.Name = My.Application.Info.DirectoryPath & "\PoomsaeCheckin.xml"

        Me.Text = Me.Text & Space(1) & softwareversie
        Me.Show()
        init_poomsae()

        ShowHostWindow(TKW_Setup1)
    End Sub

    ''' <summary>
    ''' Fills indexes 1 through 17, and each label repeats its own index in parentheses; index 0 is
    ''' not set here.
    ''' </summary>
    Private Sub init_poomsae()
        poomsee(1) = "(1) II-Jang"
        poomsee(2) = "(2) I-Jang"
        poomsee(3) = "(3) Sam-Jang"
        poomsee(4) = "(4) Sa-Jang"
        poomsee(5) = "(5) Oh-Jang"
        poomsee(6) = "(6) Yuk-Jang"
        poomsee(7) = "(7) Chil-Jang"
        poomsee(8) = "(8) Pal-Jang"
        poomsee(9) = "(9) Koryo"
        poomsee(10) = "(10) Keumgang"
        poomsee(11) = "(11) TaeBaek"
        poomsee(12) = "(12) Pyong won"
        poomsee(13) = "(13) Sipjin"
        poomsee(14) = "(14) Jitae"
        poomsee(15) = "(15) Chong kwon"
        poomsee(16) = "(16) Hansoo"
        poomsee(17) = "(17) Ilyo"
    End Sub

    Private Sub miExit_Click(sender As Object, e As EventArgs) Handles miExit.Click
        If MsgBox("Do you want to end the checkin system", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Me.Text) = vbYes Then
            Application.DoEvents()
            Me.Close()
        End If
    End Sub

    Private Sub miCutoff_Click(sender As Object, e As EventArgs) Handles miCutoff.Click
        If IsOpenForm(tkw_tijdplanning_poomsae) = False Then
            ShowHostWindow(tkw_tijdplanning_poomsae)
        End If
    End Sub

    Private Sub miElimination_Click(sender As Object, e As EventArgs) Handles miElimination.Click
        ' Reads the setting with a default of 0, so a missing entry counts as not connected and
        ' the click opens nothing.
        If Inifile.GetValue("Algemeen", "TaekoPlan_connected", 0) Then
            ' TournamentType 0 picks the standard announcer window; any other value picks the
            ' elimination one.
            If TournamentType = 0 Then
                If IsOpenForm(TKW_Omroep_standard_2) = False Then
                    ShowHostWindow(TKW_Omroep_standard_2)
                End If
            Else
                If IsOpenForm(TKW_Omroep_elimination) = False Then
                    ShowHostWindow(TKW_Omroep_elimination)
                End If
            End If
        Else
        End If
    End Sub

    Private Sub miElimination_DoubleClick(sender As Object, e As EventArgs) Handles miElimination.DoubleClick

    End Sub

    Private Sub miSetup_Click(sender As Object, e As EventArgs) Handles miSetup.Click
        ShowHostWindow(TKW_Setup1)
    End Sub

    Private Sub RadDock1_FloatingWindowCreated(sender As Object, e As FloatingWindowEventArgs) Handles RadDock1.FloatingWindowCreated
        ' Each newly floated window gets a resizable tool-window border and is docked to the
        ' right.
        e.Window.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
        e.Window.Dock = DockStyle.Right
    End Sub

    Private Sub TKW_Main_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        formload = False
    End Sub

    Private Sub RadDock1_DockWindowClosing(sender As Object, e As DockWindowCancelEventArgs) Handles RadDock1.DockWindowClosing
        ' Matching is by title text, and only the first form with that title is closed. Exit For
        ' stops the loop right after the close, and any exception is swallowed.
        Try
            For Each frm As Form In Application.OpenForms
                If frm.Text = e.NewWindow.Text Then
                    frm.Close()
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
        ' Set whether or not a matching form was found or closing failed.
        DockWindowClosingFinished = True
    End Sub

    Private Sub service_PreviewDockPosition(ByVal sender As Object, ByVal e As DragDropDockPositionEventArgs)
        ' Rejects every dock position while a window is dragged, so users cannot redock windows by
        ' dragging.
        e.AllowedDockPosition = AllowedDockPosition.None
    End Sub

    Private Sub RadDock1_TabIndexChanged(sender As Object, e As EventArgs) Handles RadDock1.TabIndexChanged

    End Sub

    Private Sub miLicense_Click(sender As Object, e As EventArgs) Handles miLicense.Click
        ShowHostWindow(TKW_license)
    End Sub
End Class
