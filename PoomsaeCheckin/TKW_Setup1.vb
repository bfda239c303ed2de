' Lets the operator choose a data directory holding tkw2002.mdb, pick a tournament from the
' central database, classify it and open the matching working window. Load restores settings from
' the ini file, shows the form and, if a directory is stored, clicks cmdToepassen. That click
' checks the path and fills the list through vul_toernooilijst. Selecting a list item opens the
' tournament database, sets the play date, type, lane count and category groups, then closes it
' again. cmdSetup writes the choices back to the ini file and opens a window based on the global
' TournamentType that the selection handler set.
Imports DAO
Imports TP4Resources.TP4Resources
Imports Telerik.WinControls.UI
Public Class TKW_Setup1
    Private sponsorlogo, sponsorlogo2 As String
    Dim cmbcategoryDLN(50) As String
    ''' <summary>
    ''' True until the Shown event fires.
    ''' </summary>
    Dim formload As Boolean = True
    Private resizer As New FormResizer
    ''' <summary>
    ''' Walks every record of ds_main and lists those with at least one toernooivorm flag set. Each
    ''' label starts with a two-digit code taken from toernooiid + 100 (id 7 gives "107" and then
    ''' "07"; id 123 gives "223" and then "23"), followed by the name and the dates. The item value
    ''' is the raw toernooiid.
    ''' </summary>
    Public Sub vul_toernooilijst()
        Dim datum As String = ""
        Dim fmtDatum As String = ""
        Dim tot As String = ""
        Dim van As String = ""
        On Error Resume Next
        functions.OpenCentraldatabase()
        cmbToernooi.Items.Clear()
        ' Read before the loop so that the previously saved tournament can be reselected once the
        ' list is filled.
        toernooiid = Inifile.GetValue("Algemeen", "Toernooiid", 0)
        With cmbToernooi

            ds_main.MoveFirst()
            While Not ds_main.EOF


                ' Err is cleared per record so the check below only reacts to a failure while
                ' reading this record's flag fields, which then skips to the next record.
                Err.Clear()
                If (ds_main.Fields("toernooivorm_siv").Value = True) Or (ds_main.Fields("toernooivorm_spv").Value = True) Or (ds_main.Fields("toernooivorm_ssv").Value = True) Or (ds_main.Fields("toernooivorm_fiv").Value = True) Or (ds_main.Fields("toernooivorm_fpv").Value = True) Or (ds_main.Fields("toernooivorm_ftv").Value = True) Or (ds_main.Fields("toernooivorm_sdv").Value = True) Or (ds_main.Fields("toernooivorm_shv").Value = True) Or (ds_main.Fields("toernooivorm_sfv").Value = True) Then

                    If Err.Number <> 0 Then GoTo igvelden
                    If Not IsDBNull(ds_main.Fields("naam").Value) Then

                        van = ds_main.Fields("start").Value
                        tot = (ds_main.Fields("finale").Value)

                        ' Equal start and final dates show a single date; otherwise a range such
                        ' as "03-05 upto 04-05" is built.
                        If van = tot Then
                            datum = Format(CDate(van), fmtDatum)
                        ElseIf van <> tot Then
                            datum = Format(CDate(van), "dd-MM") & Space(1) & "upto" & Space(1) & Format(CDate(tot), "dd-MM")
                        End If
                        cmbToernooi.Items.Add(New RadListDataItem(Strings.Right(Trim(Str(ds_main.Fields("toernooiid").Value + 100)), 2) & " " & ds_main.Fields("naam").Value & " (" & datum & ")", ds_main.Fields("toernooiid").Value))

                    Else
                        cmbToernooi.Items.Add(New RadListDataItem("Unknown or incorrect tournament", 0))
                    End If

                End If
igvelden:       ds_main.MoveNext()
            End While
            ' Nothing stays selected when the saved id is not in the list. Setting SelectedIndex
            ' on a match raises SelectedIndexChanged, which loads that tournament.
            .SelectedIndex = -1
            For i = 0 To .Items.Count - 1
                If .Items(i).Value = toernooiid Then .SelectedIndex = i : Exit For
            Next
        End With
        ' The central recordset and database are closed here, so callers must reopen them before
        ' further use.
        ds_main.Close()
        db_main.Close()
    End Sub
    Private Sub cmbCategorie_Click()
        cmdSetup.Enabled = True
    End Sub

    ''' <summary>
    ''' Stores the chosen id both in the global and in the ini file, then loads the tournament's
    ''' details. The tournament database stays open only for the duration of this handler.
    ''' </summary>
    Private Sub cmbToernooi_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbToernooi.SelectedIndexChanged
        Dim aantalpou As Integer = 0
        Dim aantalpoulepoomsae As Integer = 0
        Dim rs As DAO.Recordset
        Dim SQL As String = ""
        Dim q As Integer = 0
        On Error Resume Next
        toernooiid = cmbToernooi.Items(cmbToernooi.SelectedIndex).Value

        Inifile.SetValue("Algemeen", "Toernooiid", cmbToernooi.Items(cmbToernooi.SelectedIndex).Value)

        ' Id 0 is the "Unknown or incorrect tournament" entry, so there is nothing to load.
        If toernooiid = 0 Then Exit Sub

        If OpenTournamentdatabase() = False Then MsgBox("Error while selecting tournament from the list. Please try again", MsgBoxStyle.Critical) : Exit Sub
        Inifile.SetValue("Algemeen", "toernooiid", toernooiid)

        ' The play date defaults to the start date and is replaced by today only when today lies
        ' between start and finale.
        dtSpeeldatum.Value = ds_toernooi.Fields("start").Value
        If Today >= ds_toernooi.Fields("start").Value And Today <= ds_toernooi.Fields("finale").Value Then dtSpeeldatum.Value = Today
        ' Pools with poomsaetype other than 1 count as standard and pools with type 1 count as
        ' elimination.
        SQL = "Select count(1) as aantal from poule_indeling where poomsaetype<>1"
        rs = db_toernooi.OpenRecordset(SQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
        aantalpou = rs.Fields("aantal").Value
        rs.Close()
        SQL = "Select count(1) as aantal from poule_indeling where poomsaetype=1"
        rs = db_toernooi.OpenRecordset(SQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
        aantalpoulepoomsae = rs.Fields("aantal").Value
        rs.Close()
        ' 0 means standard only, 1 means elimination only and 2 means both. When both counts are
        ' zero, lblType and TournamentType keep their earlier values.
        If aantalpou > 0 And aantalpoulepoomsae = 0 Then
            lblType.Text = "Standard poomsae"
            TournamentType = 0
        ElseIf aantalpou = 0 And aantalpoulepoomsae > 0 Then
            lblType.Text = "Elimination poomsae"
            TournamentType = 1
        ElseIf aantalpou > 0 And aantalpoulepoomsae > 0 Then
            lblType.Text = "Combined poomsae (Standard/Elimination)"
            TournamentType = 2
        End If
        SQL = "Select banen from toernooiTKW"
        rs = db_toernooi.OpenRecordset(SQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
        If Not rs.EOF Then
            ' The lane count comes from the first toernooiTKW row.
            AantalVelden = rs.Fields("Banen").Value
            txtVelden.Text = AantalVelden.ToString
        End If
        rs.Close()
        ' Must run before CloseTournamentDatabase, because it reads from db_toernooi.
        maak_catgroepen()

        CloseTournamentDatabase()
    End Sub

    ''' <summary>
    ''' Requires a data directory and a selected tournament, persists the choices, then opens the
    ''' window that fits TournamentType. The error handler resumes at the next statement, so a
    ''' failing step is passed over instead of stopping the setup.
    ''' </summary>
    Private Sub cmdSetup_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetup.Click
        Dim rs As DAO.Recordset
        Dim SQL As String = ""
        Dim Teller As String = ""
        On Error GoTo cmdSetup_Click_Error

        If txtDatadir.Value = "" Or cmbToernooi.SelectedIndex = -1 Then MsgBox("Select a datadirectory Or disable the TaekoPlan connection", MsgBoxStyle.Critical, Text) : Exit Sub

        Inifile.SetValue("Algemeen", "Toernooiid", cmbToernooi.Items(cmbToernooi.SelectedIndex).Value)
        Inifile.SetValue("Algemeen", "Speeldatum", dtSpeeldatum.Value)
        Inifile.SetValue("Algemeen", "Toernooinaam", cmbToernooi.Text)
        Inifile.SetValue("Algemeen", "Categoriegroep", cmbCategorygroup.SelectedIndex.ToString)

        toernooiid = CInt(cmbToernooi.Items(cmbToernooi.SelectedIndex).Value)

        ' Re-read from the ini value written just above, so it matches dtSpeeldatum.
        speeldatum = CDate(Inifile.GetValue("Algemeen", "Speeldatum", CStr(Today)))

        cmdSetup.Enabled = False
        Me.Close()
        ' Taekoplan_Connected is set to 1 in the Load handler.
        If Taekoplan_Connected = 1 Then

            ' Standard tournaments open the planning window and show only the cutoff menu.
            ' Elimination tournaments open the elimination announcer window and show only the
            ' elimination menu.
            If TournamentType = 0 Then
                If Not IsOpenForm(tkw_tijdplanning_poomsae) Then
                    ShowHostWindow(tkw_tijdplanning_poomsae)
                End If

                TKW_Main.miElimination.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
                TKW_Main.miCutoff.Visibility = Telerik.WinControls.ElementVisibility.Visible
            ElseIf TournamentType = 1 Then
                If Not IsOpenForm(TKW_Omroep_elimination) Then
                    ShowHostWindow(TKW_Omroep_elimination)
                End If


                TKW_Main.miElimination.Visibility = Telerik.WinControls.ElementVisibility.Visible
                TKW_Main.miCutoff.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
            ElseIf TournamentType = 2 Then
                'Now follows a check whether there are eleminations elements
                SQL = "Select count(1) As aantal from toernooiindex where speelveld=" & defaultveld
                OpenTournamentdatabase()
                rs = db_toernooi.OpenRecordset(SQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
                TKW_Main.miElimination.Visibility = (IIf(rs.Fields("aantal").Value > 0, Telerik.WinControls.ElementVisibility.Visible, Telerik.WinControls.ElementVisibility.Collapsed))
                rs.Close()
                SQL = "Select count(1) As aantal from poule_indeling where gewenstebaan=" & defaultveld & " And poomsaetype=0"
                rs = db_toernooi.OpenRecordset(SQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
                TKW_Main.miCutoff.Visibility = (IIf(rs.Fields("aantal").Value > 0, Telerik.WinControls.ElementVisibility.Visible, Telerik.WinControls.ElementVisibility.Collapsed))
                rs.Close()
                CloseTournamentDatabase()
            End If
        End If
        SetupCompleted = True
        Me.Close()
        Exit Sub
cmdSetup_Click_Error:
        Resume Next
    End Sub

    ''' <summary>
    ''' Validates the entered directory and, when it holds tkw2002.mdb, stores it and refills the
    ''' tournament list.
    ''' </summary>
    Private Sub cmdToepassen_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles cmdToepassen.Click
        Dim networkok As Boolean = False
        Dim ComputerName As String = ""
        Dim teller As Integer = 0
        Dim DataDir As String
        DataDir = txtDatadir.Value
        If IsNothing(DataDir) Then Exit Sub

        ' For a UNC path such as "\\server\share\data", the search from position 3 finds the
        ' backslash after "server". The host "\\server" is cut out and pinged as "server" with a
        ' 2000 ms timeout. Without a further backslash, the whole string is used as the host.
        If InStr(DataDir, "\\") <> 0 Then
            teller = InStr(3, DataDir, "\")
            If teller <> 0 Then
                ComputerName = Mid(DataDir, 1, teller - 1)
            Else
                ComputerName = Mid(DataDir, 1)
            End If
            Try
                ' A ping exception leaves networkok False, which is handled the same as an
                ' unreachable host.
                networkok = My.Computer.Network.Ping(Replace(ComputerName, "\\", ""), 2000)
            Catch ex As Exception
            End Try
            If networkok = False Then
                ' Clearing the textbox raises txtDatadir_ValueChanged, which resets the stored
                ' tournament id. The local DataDir is still checked below.
                txtDatadir.Value = ""


                SetPopup("The data directory is on a network connection that is not available")

            End If
        End If
        ' The ping result is overwritten here: only the presence of tkw2002.mdb decides whether
        ' the directory is accepted.
        If Strings.Right(DataDir, 1) = "\" Then DataDir = Strings.Left(DataDir, Len(DataDir) - 1)
        If System.IO.File.Exists(DataDir & "\tkw2002.mdb") = True Then
            networkok = True
        Else
            networkok = False
        End If
        If networkok Then
            Inifile.SetValue("Algemeen", "data directory", DataDir)
            tkw_data_dir = DataDir & "\"
            ' Ensures tkw_data_dir ends in exactly one backslash.
            If Strings.Right(tkw_data_dir, 2) = "\\" Then tkw_data_dir = Strings.Left(tkw_data_dir, Strings.Len(tkw_data_dir) - 1)
            ' Vul de combobox met de gevonden toernooien in de centrale database
            toernooiid = Inifile.GetValue("Algemeen", "toernooiid", -1)
            vul_toernooilijst()
            If toernooiid > 0 Then
                OpenTournamentdatabase()

                Dim Sql As String = "Select banen from toernooitkw"
                Dim rs As DAO.Recordset = db_toernooi.OpenRecordset(Sql, DAO.RecordsetTypeEnum.dbOpenDynaset)
                rs.Close()

                CloseTournamentDatabase()
            Else
                SetPopup("Saved tournament is not available in this data directory")

            End If
        Else
            SetPopup("The path to the data directory is not correct")

        End If
    End Sub

    Private Sub cmdZoeken_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs)

        If RadOpenFolderDialog1.ShowDialog() = DialogResult.OK Then
            ' The chosen folder gets a trailing backslash and is saved under "TaekoPlan
            ' Datafolder", not under the "data directory" key that Load reads.
            txtDatadir.Value = RadOpenFolderDialog1.FileName

        End If
        If Strings.Right(txtDatadir.Value, 1) <> "\" Then txtDatadir.Value = txtDatadir.Value + "\"
        Inifile.SetValue("Algemeen", "TaekoPlan Datafolder", txtDatadir.Text)


    End Sub

    Private Sub dtSpeeldatum_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtSpeeldatum.Leave
        cmdSetup.Enabled = True
    End Sub
    Private Sub tkw_setup_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        ' The planning window is closed whenever setup becomes active.
        Timer1.Enabled = True
        CloseHostWindow(tkw_tijdplanning_poomsae)
    End Sub

    ''' <summary>
    ''' While cmdSetup is enabled (changes not yet applied), the form reactivates itself to keep
    ''' focus. Otherwise it saves its position and stops the timer.
    ''' </summary>
    Private Sub tkw_setup_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate

        If cmdSetup.Enabled = True Then
            Activate()
        Else
            bewaar_positie(Me)
            Timer1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Restores the play date, directory, category group and tournament id from the ini file. The
    ''' form is shown before the automatic apply, so it is visible while the directory is checked
    ''' and the list filled.
    ''' </summary>
    Private Sub tkw_setup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        Dim errnum As Integer = 0
        Dim SQL As String = ""
        SetupActive = True
        BringToFront()
        UpdateZOrder()

        cmdSetup.Enabled = False
        lees_positie(Me)

        Taekoplan_Connected = 1

        speeldatum = CDate(Inifile.GetValue("Algemeen", "Speeldatum", CStr(Today)))
        ' Assigning the directory raises txtDatadir_ValueChanged, which writes 0 as the stored
        ' tournament id before it is read below.
        txtDatadir.Value = Inifile.GetValue("Algemeen", "data directory", "")
        cmbCategorygroup.SelectedIndex = CInt(Inifile.GetValue("Algemeen", "Categoriegroep", "0"))
        toernooiid = Inifile.GetValue("Algemeen", "Toernooiid", 0)
        dtSpeeldatum.Value = speeldatum

        Show()
        If txtDatadir.Value <> "" Then cmdToepassen.PerformClick()
    End Sub
    ''' <summary>
    ''' One screen means no scoreboard. More than one sets scoreboard_attached. Errors resume at the
    ''' next statement.
    ''' </summary>
    Private Sub test_hardware()
        On Error GoTo test_hardware_error
        aantal_monitoren = Screen.AllScreens.Length

        If aantal_monitoren = 1 Then
            scoreboard_attached = False
        ElseIf aantal_monitoren > 1 Then

            scoreboard_attached = True
        End If
        Exit Sub
test_hardware_error:
        Resume Next
    End Sub

    Private Sub tkw_setup_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.LostFocus
        If cmdSetup.Enabled = True Then
            Activate()
        Else
        End If
    End Sub
    Private Sub tkw_setup_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        bewaar_positie(Me)
    End Sub
    ''' <summary>
    ''' Keeps the form from moving past the top or left screen edge.
    ''' </summary>
    Private Sub tkw_setup_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        If Top < 0 Then Top = 0
        If Left < 0 Then Left = 0
    End Sub
    ''' <summary>
    ''' Disposing raises Disposed, which calls CloseHostWindow for this form.
    ''' </summary>
    Private Sub tkw_setup_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SetupActive = False
        Dispose()
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If formload = True Then
        End If
    End Sub
    Private Sub dtSpeeldatum_ValueChanged(sender As Object, e As System.EventArgs) Handles dtSpeeldatum.ValueChanged
        cmdSetup.Enabled = True
    End Sub
    Private Sub tkw_setup_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        formload = False

    End Sub
    Private Sub tkw_setup_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        CloseHostWindow(Me)
    End Sub

    ''' <summary>
    ''' Any change of directory invalidates the selected tournament, both in memory and in the ini
    ''' file.
    ''' </summary>
    Private Sub txtDatadir_ValueChanged(sender As Object, e As System.EventArgs) Handles txtDatadir.ValueChanged
        Inifile.SetValue("Algemeen", "TaekoPlan Datafolder", txtDatadir.Value)
        toernooiid = 0
        Inifile.SetValue("Algemeen", "toernooiid", 0)
    End Sub

    ''' <summary>
    ''' Builds up to four category-group entries from the fields stijl_catgroep1 to stijl_catgroep4.
    ''' Each entry lists, separated by "/", the descriptions of the age categories with ids 16 to 65
    ''' whose two-digit code occurs in that field. For example, id 23 becomes 123 and then "23". The
    ''' item value is the raw field text.
    ''' </summary>
    Private Sub maak_catgroepen()

        Dim sql As String = ""
        Dim inhoud As String = ""
        Dim stijl_catgroep As String = ""
        Dim rs As DAO.Recordset = Nothing
        Dim rsl As DAO.Recordset = Nothing

        sql = "Select * from toernooiTKW"
        rs = db_toernooi.OpenRecordset(sql, DAO.RecordsetTypeEnum.dbOpenDynaset)
        If rs.EOF = False Then
            rs.MoveFirst()
            With cmbCategorygroup
                .Items.Clear()
                For i = 1 To 4
                    inhoud = ""
                    ' Appending "" turns a null field into an empty string, so Contains below
                    ' cannot fail on null.
                    stijl_catgroep = CStr(rs.Fields(("stijl_catgroep" & i.ToString)).Value & "")
                    For j = 16 To 65
                        sql = "Select * from leeftijdcategorien where id=" & j
                        rsl = db_toernooi.OpenRecordset(sql, DAO.RecordsetTypeEnum.dbOpenDynaset)
                        If rsl.EOF = False Then
                            rsl.MoveFirst()
                            If stijl_catgroep.Contains(((rsl.Fields("Id").Value) + 100).ToString.Substring(1, 2)) Then
                                If inhoud <> "" Then
                                    inhoud = inhoud & "/"
                                End If
                                inhoud = inhoud & rsl.Fields("omschrijving").Value.ToString
                            End If
                        End If
                    Next
                    ' Groups with no matching category add no item, so later items then sit at a
                    ' lower index than their group number.
                    If inhoud.Length > 0 Then
                        If inhoud.Substring(inhoud.Length - 1, 1) = "/" Then
                            inhoud = inhoud.Substring(0, inhoud.Length() - 1)
                        End If
                        .Items.Add(New RadListDataItem(inhoud, stijl_catgroep))
                    End If
                Next
                ' A single group is selected automatically, which raises
                ' cmbCategorygroup_SelectedIndexChanged.
                If .Items.Count = 1 Then
                    .SelectedIndex = 0
                End If
                rs.Close()
                rsl.Close()
            End With
        End If

    End Sub

    ''' <summary>
    ''' Publishes the selection for other forms: the raw code string, the label text and a 1-based
    ''' index. For example, SelectedIndex 0 gives SelectedCatgroup 1.
    ''' </summary>
    Private Sub cmbCategorygroup_SelectedIndexChanged(sender As System.Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cmbCategorygroup.SelectedIndexChanged
        SelectedCatgroupData = cmbCategorygroup.SelectedValue
        SelectedCatgroupText = cmbCategorygroup.Text
        SelectedCatgroup = cmbCategorygroup.SelectedIndex + 1

    End Sub
End Class
