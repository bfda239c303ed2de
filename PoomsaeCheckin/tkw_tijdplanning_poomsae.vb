' Shows a per-court timetable of poomsae categories in a Telerik grid. Each row is one position in
' the court's running order and shows the start time, the competitor count, the system and a
' colour-coded status cell per round. Picking a court button sets the shared defaultveld and
' rebuilds the map from position to category (maak_catgroepen_taekoplan_volgorde). It then
' rebuilds the grid shape (init_grid) and fills it (vul_grid), which ends in bereken_planning
' painting round progress; Timer2 repeats only the last two steps. Rows and arrays are tied by
' laatstebaan: row rc-1 shows the category whose laatstebaan is rc, and categorie_dln and
' cmbcategoryDLNTaekoPlan use that same number as index. Clicking a round cell writes the chosen
' category and round to shared variables and the ini file, then opens or signals
' TKW_Omroep_standard_2.
Option Strict Off
Option Explicit On

Imports Telerik.WinControls.UI
Friend Class tkw_tijdplanning_poomsae
	Inherits RadForm

    ''' <summary>
    ''' Working recordset shared by maak_catgroepen_taekoplan_volgorde, init_grid, vul_grid and
    ''' TP2_CellClick; each opens a new recordset into it before reading, so no method depends on
    ''' what another left there.
    ''' </summary>
    Dim ds_temp As DAO.Recordset
    Dim m_iCount As Integer
    Dim veldverdeling(50) As String
    Dim poomsaedln(100) As String
    ''' <summary>
    ''' Number of grid rows, set by init_grid from the category count on the current court;
    ''' bereken_planning walks rows 1 to GridSize, so init_grid must run first.
    ''' </summary>
    Dim GridSize As Integer
    Dim wedstrijddatum As String

    ''' <summary>
    ''' 1-based column and row of the last clicked TP2 cell; tp2row indexes cmbcategoryDLNTaekoPlan
    ''' and tp2col selects the round.
    ''' </summary>
    Dim tp2col, tp2row As Integer
    ''' <summary>
    ''' Pool DLN per running-order position, indexed by laatstebaan (0 to 50); filled by
    ''' maak_catgroepen_taekoplan_volgorde and read by TP2_CellClick with the clicked 1-based row.
    ''' </summary>
    Dim cmbcategoryDLNTaekoPlan(50) As String
    Dim teller As Integer
    Dim gridteller As Integer
    ''' <summary>
    ''' True until the form is first shown; the Shown handler clears it.
    ''' </summary>
    Dim FormLoad As Boolean = True

    ''' <summary>
    ''' Court buttons in order, so index ix is court ix + 1.
    ''' </summary>
    Dim btnCourt As New List(Of RadButton)

    Private Sub einde_click()
        Me.Close()

    End Sub


    ''' <summary>
    ''' Public way to rebuild the view from scratch: running-order map, then grid shape, then
    ''' contents. init_grid must come before vul_grid because vul_grid writes into the rows
    ''' init_grid creates.
    ''' </summary>
    Public Sub Herbereken()
        maak_catgroepen_taekoplan_volgorde()
        init_grid(TP2)
        vul_grid(TP2)
    End Sub
    Private Sub tkw_tijdplanning_poomsae_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ix As Integer
        ' Without a tournament database the form stops here, so the court buttons keep their
        ' designer visibility and Timer2 never starts.
        If IsNothing(db_toernooi) Then
            MsgBox("First click on 'Settings Ok' in the setup to validate the tournament", MsgBoxStyle.Critical)
            Exit Sub
        End If

        btnCourt.Clear()
        btnCourt.Add(Me.btnCourt1)
        btnCourt.Add(Me.btnCourt2)
        btnCourt.Add(Me.btnCourt3)
        btnCourt.Add(Me.btnCourt4)
        btnCourt.Add(Me.btnCourt5)
        btnCourt.Add(Me.btnCourt6)
        btnCourt.Add(Me.btnCourt7)

        ' Restores the saved form position; FormClosing stores it again through bewaar_positie.
        lees_positie(Me)
        ' The ini date may use commas or dots as separators, and turning them into slashes lets
        ' CDate parse it; today is the default. The second Replace works on the Date converted
        ' back to text, so separators added by the culture also become slashes.
        speeldatum = CDate(Replace(Inifile.GetValue("Algemeen", "Speeldatum", CStr(Today)), ",", "/"))
        speeldatum = CDate(Replace(speeldatum, ".", "/"))

        ' Only the first AantalVelden courts get a visible button: with AantalVelden = 3,
        ' btnCourt1 to btnCourt3 show and 4 to 7 are hidden.
        For ix = 0 To 6
            If ix < AantalVelden Then
                btnCourt(ix).Visible = True
            Else
                btnCourt(ix).Visible = False
            End If
        Next

        ' The form is shown and painted before Timer2 starts, so the first timer refresh draws on
        ' a visible grid.
        Me.Show()
        Application.DoEvents()
        Timer2.Enabled = True

    End Sub
    ''' <summary>
    ''' Builds the map from running-order position to pool DLN (cmbcategoryDLNTaekoPlan) and the
    ''' split letter per position (Splitindicator) for court defaultveld on the match date. A
    ''' category can be spread over up to four courts through gewenstebaan to gewenstebaan4, and the
    ''' letter A to D tells which of those slots holds this court.
    ''' </summary>
    Private Sub maak_catgroepen_taekoplan_volgorde()
        Dim sSQL As String = ""
        Dim sCombineddln As String = ""
        Dim rsTemp As DAO.Recordset

        ' Any runtime error shows a message and resumes at the next statement, so a failing step,
        ' such as a laatstebaan above 50, skips only that assignment and the loop carries on.
        On Error GoTo Error_Handler

        If OpenTournamentdatabase = False Then
            MsgBox("Unable to create the categorygroups for this court. Please close the module and retry", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Age-category table opened on its ID index for the Seek further down; sluit closes it at
        ' the end.
        rsTemp = db_toernooi.OpenRecordset("Leeftijdcategorien", DAO.RecordsetTypeEnum.dbOpenTable)
        rsTemp.Index = "ID"

        ' Read again so the date filter uses the current ini value even if it changed after the
        ' form loaded.
        speeldatum = CDate(Replace(Inifile.GetValue("Algemeen", "Speeldatum", CStr(Today)), ",", "/"))
        speeldatum = CDate(Replace(speeldatum, ".", "/"))

        'haal alle categories op voor deze baan
        sSQL = "Select * from poule_indeling where (gewenstebaan=" & defaultveld & " or gewenstebaan2=" & defaultveld & " or gewenstebaan3=" & defaultveld & " or gewenstebaan4=" & defaultveld & ") and (poomsaetype=0 or poomsaetype=2) and startdatum=#" & Format(speeldatum, "yyyy/MM/dd") & "# order by laatstebaan asc"
        ' Keeps poomsaetype 0 and 2 only, matches the court in any of the four slots and the match
        ' date as an Access #yyyy/MM/dd# literal, and orders by laatstebaan so positions are
        ' written in running order.
        ds_temp = db_toernooi.OpenRecordset(sSQL, DAO.RecordsetTypeEnum.dbOpenSnapshot)

        If ds_temp.EOF = False Then
            Dim rsTemp1 As DAO.Recordset

            ds_temp.MoveFirst()
            teller = 0
            ' Clearing first drops positions left by a previously chosen court; positions not
            ' refilled stay Nothing, which TP2_CellClick treats as no category.
            Array.Clear(cmbcategoryDLNTaekoPlan, 0, cmbcategoryDLNTaekoPlan.Length)
            Do Until ds_temp.EOF
                sSQL = "Select count(1) as aantal from poomsaeresults where toernooivorm=" & ds_temp.Fields("toernooivorm").Value & " and dln='" & Replace("" & ds_temp.Fields("pouledln").Value, "'", "''") & "' "
                rsTemp1 = db_toernooi.OpenRecordset(sSQL, DAO.RecordsetTypeEnum.dbOpenSnapshot)
                ' A count is never negative, so every returned row is mapped here whether or not
                ' it has results yet.
                If rsTemp1.Fields("aantal").Value >= 0 Then
                    rsTemp.Seek("=", ds_temp.Fields("Leeftijdcategorie").Value + 1)
                    ' laatstebaan becomes the array index; when two rows share a laatstebaan, the
                    ' later one in the loop stays.
                    teller = ds_temp.Fields("laatstebaan").Value
                    cmbcategoryDLNTaekoPlan(teller) = ds_temp.Fields("pouledln").Value
                    ' The first slot equal to defaultveld picks the letter: a category with
                    ' gewenstebaan2 = 3, seen from court 3, gets "B".
                    If ds_temp.Fields("gewenstebaan").Value = defaultveld Then
                        Splitindicator(teller) = "A"
                    ElseIf ds_temp.Fields("gewenstebaan2").Value = defaultveld Then
                        Splitindicator(teller) = "B"
                    ElseIf ds_temp.Fields("gewenstebaan3").Value = defaultveld Then
                        Splitindicator(teller) = "C"
                    ElseIf ds_temp.Fields("gewenstebaan4").Value = defaultveld Then
                        Splitindicator(teller) = "D"
                    End If
                    ' With slots 2 to 4 all 0 the category is not split, so the letter is blanked
                    ' even though slot 1 matched.
                    If ds_temp.Fields("gewenstebaan2").Value = 0 And ds_temp.Fields("gewenstebaan3").Value = 0 And ds_temp.Fields("gewenstebaan4").Value = 0 Then
                        Splitindicator(teller) = ""
                    End If
                End If
                rsTemp1.Close()
                ds_temp.MoveNext()
            Loop
            ds_temp.Close()
        End If
        sluit(rsTemp)
        CloseTournamentDatabase()
        Exit Sub

Error_Handler:
        MsgBox(Err.Number & " " & Err.Description)
        Resume Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for court defaultveld with nine columns and one numbered row per category
    ''' on the court. Widths and rows are taken from and added to TP2 directly, whatever grid is
    ''' passed in.
    ''' </summary>
    Private Sub init_grid(ByRef grid As RadGridView)
        Dim t, ti As Integer
        Dim i As Integer = 0
        Dim l As Integer = 0
        Dim sSQL As String = ""

        If OpenTournamentdatabase() = True Then
            ' Unlike the other queries this count has no date filter, so GridSize also includes
            ' the court's categories from other days; those rows keep only their number.
            sSQL = "Select count(1) as aantal from poule_indeling where (gewenstebaan=" & defaultveld & " or gewenstebaan2=" & defaultveld & " or gewenstebaan3=" & defaultveld & " or gewenstebaan4=" & defaultveld & ") and (poomsaetype=0 or poomsaetype=2)"
            ds_temp = db_toernooi.OpenRecordset(sSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
            GridSize = ds_temp.Fields("aantal").Value
            ds_temp.Close()
            CloseTournamentDatabase()
        Else
            MsgBox("Unable to retrieve the gridsize for the layout. Please exit the module and try again")
            Exit Sub
        End If

        grid.SuspendLayout()
        With grid
            .Rows.Clear()
            .Columns.Clear()
            .Columns.Add("Order")
            ' Str puts a leading space before a positive number and Trim removes it, giving e.g.
            ' "Court 3".
            .Columns.Add("Court" & Space(1) & Trim(Str(defaultveld)))
            .Columns.Add("System")
            .Columns.Add("Starttime")
            .Columns.Add("1st Round")
            .Columns.Add("2nd Round")
            .Columns.Add("3rd Round")
            .Columns.Add("Extra 1")
            .Columns.Add("Extra 2")

            'center the header of the last five columns
            .Columns(4).TextAlignment = ContentAlignment.MiddleCenter
            .Columns(5).TextAlignment = ContentAlignment.MiddleCenter
            .Columns(6).TextAlignment = ContentAlignment.MiddleCenter
            .Columns(7).TextAlignment = ContentAlignment.MiddleCenter
            .Columns(8).TextAlignment = ContentAlignment.MiddleCenter

            gridteller = 8

            ' Widths are fractions of TP2's width: 4%, 40%, 7%, and 8% for each of columns 3 to 7.
            ' The last column takes the rest, so rounding leaves no gap. At width 1000 the first
            ' eight columns take 40 + 400 + 70 + 5 × 80 = 910, and "Extra 2" gets 90.
            .Columns(0).Width = (TP2.Width * 0.04)
            .Columns(1).Width = (TP2.Width * 0.4)
            .Columns(2).Width = (TP2.Width * 0.07)
            For i = 3 To 7
                .Columns(i).Width = (TP2.Width * 0.08)
            Next

            Dim totwid As Integer = 0
            For i = 0 To 7
                totwid = totwid + .Columns(i).Width
            Next
            .Columns(8).Width = TP2.Width - totwid

            ' Rows are numbered 1 to GridSize in column 0; vul_grid places each category in row
            ' laatstebaan - 1, so laatstebaan must lie between 1 and GridSize.
            For i = 1 To GridSize
                Dim dataRow As New Telerik.WinControls.UI.GridViewDataRowInfo(TP2.MasterView)
                dataRow.Cells(0).Value = CStr(i)
                dataRow.Cells(0).Style.Font = New Font("Verdana", 11)
                TP2.Rows.Add(dataRow)
            Next i
        End With
        grid.ResumeLayout()
    End Sub
    ''' <summary>
    ''' Fills the rows of categories that are on this court, belong to the selected category group
    ''' and start on speeldatum, then calls bereken_planning for the round cells.
    ''' </summary>
    Private Sub vul_grid(ByRef grid As RadGridView)
        Dim rc As Integer = 0
        Dim ax As Integer = 0
        Dim sCombineddln As String = ""
        Dim sWeightClass As String = ""
        Dim scategorystart As String = ""
        Dim caption As String = ""
        Dim aantal As Integer = 0
        Dim inschrijvingen As Integer = 0
        Dim sSQL As String = ""
        Dim toernooivorm As Integer = 0
        Dim rds As String = ""
        Dim aantal_rondes As Integer = 0
        Dim catid As String

        If OpenTournamentdatabase() = False Then
            MsgBox("Unable to create the grid for this court. Please exit and retyr", MsgBoxStyle.Information)
        Else
            grid.SuspendUpdate()


            'Clear the category list before adding the called categories
            Array.Clear(categorie_dln, 0, categorie_dln.Length)
            Me.lblCatgroep.Text = SelectedCatgroupText
            ' toernooivorm >= 4 keeps the form types that bereken_planning names (4 to 12). The
            ' join matches leeftijdcategorie + 1 to the age-category id, the same offset as the
            ' Seek in maak_catgroepen_taekoplan_volgorde. The date is checked per row below rather
            ' than in the query.
            sSQL = "Select * from poule_indeling PI left join leeftijdcategorien LC on PI.leeftijdcategorie+1=LC.id where toernooivorm>=4 and (gewenstebaan=" & defaultveld & " or gewenstebaan2=" & defaultveld & " or gewenstebaan3=" & defaultveld & " or gewenstebaan4=" & defaultveld & ") and (PI.poomsaetype=0 or PI.poomsaetype=2) order by laatstebaan asc"
            ds_temp = db_toernooi.OpenRecordset(sSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)

            Try
                If ds_temp.EOF = False Then
                    Dim rsTemp As DAO.Recordset

                    ds_temp.MoveFirst()
                    Do Until ds_temp.EOF = True
                        ' Two-digit group code from the id: id 7 becomes 107, whose characters 1
                        ' and 2 are "07"; id 23 gives "23". This code is matched against
                        ' SelectedCatgroupData.
                        catid = (ds_temp.Fields("id").Value + 100).ToString.Substring(1, 2)
                        If SelectedCatgroupData.Contains(catid) = True Then
                            If ds_temp.Fields("startdatum").Value = speeldatum Then
                                rc = ds_temp.Fields("laatstebaan").Value
                                If ds_temp.Fields("gewenstebaan").Value = defaultveld Then
                                    ' aantal comes from the partijen field of the slot that holds
                                    ' this court and goes into the start-time cell.
                                    aantal = ds_temp.Fields("partijen1").Value
                                ElseIf ds_temp.Fields("gewenstebaan2").Value = defaultveld Then
                                    aantal = ds_temp.Fields("partijen2").Value
                                ElseIf ds_temp.Fields("gewenstebaan3").Value = defaultveld Then
                                    aantal = ds_temp.Fields("partijen3").Value
                                ElseIf ds_temp.Fields("gewenstebaan4").Value = defaultveld Then
                                    aantal = ds_temp.Fields("partijen4").Value
                                End If
                                scategorystart = ds_temp.Fields("categorystart").Value
                                caption = ds_temp.Fields("fullname").Value

                                toernooivorm = ds_temp.Fields("toernooivorm").Value
                                ' The entry count is the participant count divided by team size: 2
                                ' for forms 5 and 8, 3 for form 6, 5 for form 9. Assigning the
                                ' Double to an Integer rounds to nearest with halves to even, so 7
                                ' participants in a pair form give 3.5 and show 4, and 5 give 2.5
                                ' and show 2.
                                If toernooivorm = 5 Or toernooivorm = 8 Then
                                    '5=pair normal, 8=free pair
                                    inschrijvingen = ds_temp.Fields("aantal_deelnemers").Value / 2
                                ElseIf toernooivorm = 6 Then
                                    '6=team normal 
                                    inschrijvingen = ds_temp.Fields("aantal_deelnemers").Value / 3
                                ElseIf toernooivorm = 9 Then
                                    '9=team free
                                    inschrijvingen = ds_temp.Fields("aantal_deelnemers").Value / 5
                                Else
                                    inschrijvingen = ds_temp.Fields("aantal_deelnemers").Value
                                End If


                                categorie_dln(rc) = ds_temp.Fields("pouledln").Value
                                ' With aantal_rondes fixed at 1, rds holds just the entry count,
                                ' e.g. " (12 comp.) ".
                                aantal_rondes = 1
                                rds = " (" & Trim(Int(inschrijvingen / aantal_rondes)) & " comp.)" & Space(1)
                                ' partijen2 = 0 means no split, so the plain caption is used.
                                ' Otherwise the caption gets the letter of the slot on this court,
                                ' and the start time shows that part's partijen count. If several
                                ' slots hold this court, the last one checked wins.
                                If ds_temp.Fields("partijen2").Value = 0 Then
                                    TP2.Rows(rc - 1).Cells(1).Value = caption & rds
                                    TP2.Rows(rc - 1).Cells(3).Value = scategorystart & " (" & Trim(Str(aantal)) & ")"
                                ElseIf ds_temp.Fields("partijen2").Value > 0 Then
                                    If ds_temp.Fields("gewenstebaan").Value = defaultveld Then
                                        TP2.Rows(rc - 1).Cells(1).Value = caption & rds & "(A)"
                                        TP2.Rows(rc - 1).Cells(3).Value = scategorystart & " (" & Trim(Str(ds_temp.Fields("partijen1").Value)) & ")"
                                    End If
                                    If ds_temp.Fields("gewenstebaan2").Value = defaultveld Then
                                        TP2.Rows(rc - 1).Cells(1).Value = caption & rds & "(B)"
                                        TP2.Rows(rc - 1).Cells(3).Value = scategorystart & " (" & Trim(Str(ds_temp.Fields("partijen2").Value)) & ")"
                                    End If
                                    If ds_temp.Fields("gewenstebaan3").Value = defaultveld Then
                                        TP2.Rows(rc - 1).Cells(1).Value = caption & rds & "(C)"
                                        TP2.Rows(rc - 1).Cells(3).Value = scategorystart & " (" & Trim(Str(ds_temp.Fields("partijen3").Value)) & ")"
                                    End If
                                    If ds_temp.Fields("gewenstebaan4").Value = defaultveld Then
                                        TP2.Rows(rc - 1).Cells(1).Value = caption & rds & "(D)"
                                        TP2.Rows(rc - 1).Cells(3).Value = scategorystart & " (" & Trim(Str(ds_temp.Fields("partijen4").Value)) & ")"
                                    End If
                                End If
                                TP2.Rows(rc - 1).Cells(1).Style.Font = New Font("Verdana", 11)
                                TP2.Rows(rc - 1).Cells(3).Style.Font = New Font("Verdana", 11)

                                ' Branch order matters: a split slot on this court yields "Split"
                                ' before the Cut-off checks are reached. So "Cut-off" or
                                ' "Cut-off/Elimination" appears only when gewenstebaan holds the
                                ' court and no other slot does.
                                If ds_temp.Fields("PI.Poomsaetype").Value = 1 And ds_temp.Fields("gewenstebaan").Value = defaultveld Then
                                    TP2.Rows(rc - 1).Cells(2).Value = "Elimination"

                                ElseIf ds_temp.Fields("gewenstebaan2").Value = defaultveld Then
                                    TP2.Rows(rc - 1).Cells(2).Value = "Split"
                                ElseIf ds_temp.Fields("gewenstebaan3").Value = defaultveld Then
                                    TP2.Rows(rc - 1).Cells(2).Value = "Split"
                                ElseIf ds_temp.Fields("gewenstebaan4").Value = defaultveld Then
                                    TP2.Rows(rc - 1).Cells(2).Value = "Split"
                                ElseIf ds_temp.Fields("PI.Poomsaetype").Value = 0 And ds_temp.Fields("gewenstebaan").Value = defaultveld Then
                                    TP2.Rows(rc - 1).Cells(2).Value = "Cut-off"
                                ElseIf ds_temp.Fields("PI.Poomsaetype").Value = 2 And ds_temp.Fields("gewenstebaan").Value = defaultveld Then
                                    TP2.Rows(rc - 1).Cells(2).Value = "Cut-off/Elimination"
                                Else
                                    TP2.Rows(rc - 1).Cells(2).Value = ""
                                End If
                                TP2.Rows(rc - 1).Cells(2).Style.Font = New Font("Verdana", 11)
                                ' Keeps the window responsive during the fill; it also lets a
                                ' Timer2 tick or a button click run in the middle of this loop.
                                Application.DoEvents()
                            End If
                        End If
                        ds_temp.MoveNext()
                    Loop
                End If
                ds_temp.Close()
                CloseTournamentDatabase()
            Catch ex As Exception
                CloseTournamentDatabase()
                MsgBox(modException.GetExceptionInfo(ex))
            End Try
        End If
        ' Also reached when the database could not be opened above; bereken_planning then returns
        ' on its own failed open.
        bereken_planning(TP2)
        grid.ResumeUpdate()

    End Sub

    Private Sub tkw_tijdplanning_poomsae_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Periodic refresh of grid shape and contents for the chosen court. It does nothing until a
    ''' court is set (defaultveld &gt; 0) and does not rebuild cmbcategoryDLNTaekoPlan, so click
    ''' targets follow the last court button or Herbereken.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        If defaultveld > 0 Then
            Me.init_grid(TP2)
            Me.vul_grid(TP2)
        End If

    End Sub

    ''' <summary>
    ''' Paints the round columns of each row. For every round and subround of the row's category, it
    ''' shows the result count and a colour for its state, and it rewrites the start-time cell.
    ''' Categories are looked up by the DLN that vul_grid stored in categorie_dln, so vul_grid must
    ''' run first.
    ''' </summary>
    Public Sub bereken_planning(ByRef grid As RadGridView)
        Dim ronde As Integer = 0
        Dim rondeslot As Integer = 0
        Dim search_dln As String = ""
        Dim sCombineddln As String = ""
        Dim dln As String = ""
        Dim vormtype As String = ""
        Dim scategorystart As String = ""
        Dim xdln As String = ""
        Dim sSQL As String = ""
        Dim ix As Integer = 0
        Dim aantal As Integer = 0
        Dim catteller As Integer = 0
        Dim rc As Integer = 0
        Dim dBaan As Integer = 0
        Dim rsCAT As DAO.Recordset = Nothing
        Dim rsTemp As DAO.Recordset = Nothing
        Dim rsCat1 As DAO.Recordset = Nothing

        If OpenTournamentdatabase = False Then Exit Sub
        Me.TP2.SuspendUpdate()

        rsCAT = db_toernooi.OpenRecordset("Poule_indeling", DAO.RecordsetTypeEnum.dbOpenTable)
        rsCAT.Index = "PouleDLN"

        With grid
		    dBaan = defaultveld
            catteller = 0
            ' Columns 8 down to 3 of each row are reset to empty on a light-yellow custom fill
            ' before painting; column 3 is refilled below when the row has a category.
            For rc = 1 To GridSize
                For ix = 0 To 5
                    .Rows(rc - 1).Cells(8 - ix).Value = ""
                    .Rows(rc - 1).Cells(8 - ix).Style.BackColor = ColorTranslator.FromOle(RGB(255, 255, 192)) ' yellow like taekoplan
                    .Rows(rc - 1).Cells(8 - ix).Style.CustomizeFill = True 'these cells have custom box
                    .Rows(rc - 1).Cells(8 - ix).Style.Font = New Font("Verdana", 11)
                Next
                xdln = categorie_dln(rc)
                rsCAT.Seek("=", xdln)
                ' Rows whose categorie_dln entry is empty or not found in Poule_indeling stay
                ' blank.
                If rsCAT.NoMatch = False Then
                    catteller = catteller + 1
                    If rsCAT.Fields("toernooivorm").Value = 4 Then
                        vormtype = "Individual"
                    End If
                    If rsCAT.Fields("toernooivorm").Value = 5 Then
                        vormtype = "Pair"
                    End If
                    If rsCAT.Fields("toernooivorm").Value = 6 Then
                        vormtype = "Team"
                    End If
                    If rsCAT.Fields("toernooivorm").Value = 7 Then
                        vormtype = "Free Individual"
                    End If
                    If rsCAT.Fields("toernooivorm").Value = 8 Then
                        vormtype = "Free Pair"
                    End If
                    If rsCAT.Fields("toernooivorm").Value = 9 Then
                        vormtype = "Free Mixed team"
                    End If
                    If rsCAT.Fields("toernooivorm").Value = 10 Then
                        vormtype = "Speedbreak"
                    End If
                    If rsCAT.Fields("toernooivorm").Value = 11 Then
                        vormtype = "Highbreak"
                    End If
                    If rsCAT.Fields("toernooivorm").Value = 12 Then
                        vormtype = "Freebreak"
                    End If

                    scategorystart = rsCAT.Fields("categorystart").Value
                    ' Same slot rule as in vul_grid: the first gewenstebaan slot equal to this
                    ' court picks which partijen count goes into the start time.
                    If rsCAT.Fields("gewenstebaan").Value = defaultveld Then
                        .Rows(rc - 1).Cells(3).Value = scategorystart & " (" & Trim(Str(rsCAT.Fields("partijen1").Value)) & ")"
                    ElseIf rsCAT.Fields("gewenstebaan2").Value = defaultveld Then
                        .Rows(rc - 1).Cells(3).Value = scategorystart & " (" & Trim(Str(rsCAT.Fields("partijen2").Value)) & ")"
                    ElseIf rsCAT.Fields("gewenstebaan3").Value = defaultveld Then
                        .Rows(rc - 1).Cells(3).Value = scategorystart & " (" & Trim(Str(rsCAT.Fields("partijen3").Value)) & ")"
                    ElseIf rsCAT.Fields("gewenstebaan4").Value = defaultveld Then
                        .Rows(rc - 1).Cells(3).Value = scategorystart & " (" & Trim(Str(rsCAT.Fields("partijen4").Value)) & ")"
                    End If
                    ' One row per round and subround up to round 3, each with its number of result
                    ' rows.
                    sSQL = "Select distinct ronde,subronde,count(1) as aantal from poomsaeresults where dln='" & Replace("" & rsCAT.Fields("pouledln").Value, "'", "''") & "' and ronde<=3 group by ronde,subronde"
                    rsTemp = db_toernooi.OpenRecordset(sSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
                    If rsTemp.EOF = False Then
                        rsTemp.MoveFirst()
                        Do While rsTemp.EOF = False
                            aantal = rsTemp.Fields("aantal").Value
                            ' ronde plus subronde selects the column as 3 plus rondeslot. Round 1
                            ' goes to "1st Round" at index 4, and round 3 subround 2 goes to
                            ' "Extra 2" at index 8. This is the same mapping that TP2_CellClick
                            ' reverses.
                            rondeslot = rsTemp.Fields("Ronde").Value + rsTemp.Fields("subronde").Value
                            ' A court in gewenstebaan sees every round; a court that holds only a
                            ' split slot sees only rondeslot 1, the first round.
                            If defaultveld = rsCAT.Fields("gewenstebaan").Value Or ((defaultveld = rsCAT.Fields("gewenstebaan2").Value Or defaultveld = rsCAT.Fields("gewenstebaan3").Value Or defaultveld = rsCAT.Fields("gewenstebaan4").Value) And rondeslot = 1) Then
                                .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Value = aantal
                                If rsTemp.Fields("Ronde").Value < 3 Or rsTemp.Fields("Ronde").Value = 3 Then
                                    ' Counts the results in this round and subround that are still
                                    ' pending: no ranking yet, no NoParticipation and no
                                    ' disqualification.
                                    sSQL = "Select count(1) as aantal from poomsaeresults where dln='" & Replace("" & rsCAT.Fields("pouledln").Value, "'", "''") & "' and ronde=" & rsTemp.Fields("Ronde").Value & " and subronde=" & rsTemp.Fields("subronde").Value & " and (ranking=0 and NoParticipation=false and diskwalificatie=false)"
                                Else
                                    sSQL = "Select count(1) as aantal from poomsaeresults where dln='" & Replace("" & rsCAT.Fields("pouledln").Value, "'", "''") & "' and ronde>=" & rsTemp.Fields("Ronde").Value & " and subronde=0 and (ranking=0 and NoParticipation=false and diskwalificatie=false)"
                                End If
                                rsCat1 = db_toernooi.OpenRecordset(sSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
                                ' With nothing pending, the cell turns dark green if afgedruktR
                                ' plus the slot number is true and magenta if not. That field name
                                ' is built from rondeslot, so afgedruktR1 to afgedruktR5 must
                                ' exist.
                                If rsCat1.Fields("aantal").Value = 0 Then
                                    If rsCAT.Fields("afgedruktR" + rondeslot.ToString).Value = True Then
                                        .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Style.BackColor = System.Drawing.ColorTranslator.FromOle(&H5AA800) 'Dark Green'
                                        .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Style.ForeColor = Color.White
                                    Else
                                        .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Style.BackColor = System.Drawing.Color.Magenta
                                        .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Style.ForeColor = Color.White
                                    End If
                                ElseIf rsCat1.Fields("aantal").Value > 0 Then
                                    ' If all results are pending the cell is red with
                                    ' "pending/total", e.g. "8/8". If only part is pending it is
                                    ' blue with the finished count, so 3 pending out of 8 gives
                                    ' "5/8".
                                    If rsCat1.Fields("aantal").Value = aantal Then
                                        .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Style.BackColor = System.Drawing.Color.Red
                                        .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Style.ForeColor = Color.White
                                        .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Value = Trim(Str(rsCat1.Fields("aantal").Value)) & "/" & Trim(Str(aantal))
                                    ElseIf (aantal <> rsCat1.Fields("aantal").Value) Then
                                        .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Style.BackColor = System.Drawing.Color.Blue
                                        .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Style.ForeColor = Color.White
                                        .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Value = Trim(Str(aantal - rsCat1.Fields("aantal").Value)) & "/" & Trim(Str(aantal))
                                    End If
                                    ' The third-round slot of a category with Poomsaetype above 1
                                    ' is repainted black on yellow while results are pending;
                                    ' TP2_CellClick refuses any cell with exactly that colour
                                    ' pair.
                                    If rondeslot = 3 And rsCAT.Fields("Poomsaetype").Value > 1 Then
                                        .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Style.BackColor = System.Drawing.Color.Yellow
                                        .Rows(rc - 1).Cells(8 - (5 - rondeslot)).Style.ForeColor = Color.Black
                                    End If
                                End If
                            End If
                            .Refresh()
                            rsTemp.MoveNext()
                        Loop
                    End If
                    ' Column 0's header becomes "Court N" once a category was found for a row.
                    If catteller <> 0 Then
                        TP2.Columns(0).HeaderText = "Court " & Trim(Str(dBaan))
                    Else
                        TP2.Rows(GridSize).Cells(0).Value = ""
                    End If
                End If
            Next
        End With
        rsCAT.Close()
        If rsTemp IsNot Nothing Then rsTemp.Close()
        Me.TP2.ResumeUpdate()
        CloseTournamentDatabase()
    End Sub

    ''' <summary>
    ''' Opens the clicked round of a category. It checks the cell, publishes the category and round
    ''' through shared variables and the ini file, then opens TKW_Omroep_standard_2, or tags it
    ''' "Update" if it is already open.
    ''' </summary>
    Private Sub TP2_CellClick(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles TP2.CellClick
        Dim sPouledln As String = ""
        Dim sSQL As String = ""

        If e.RowIndex = -1 Then Exit Sub 'user clicked on header.

        ' Converted to 1-based so tp2row matches laatstebaan positions and tp2col 5 to 9 match the
        ' round columns.
        tp2col = e.ColumnIndex + 1
        tp2row = e.RowIndex + 1

        ' Empty cells are ignored without a message. Column 0 holds numeric row numbers but is
        ' still rejected, because tp2col < 5 there.
        If IsNothing(TP2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = False Then
            ' And binds before Or, so clicks on plain text cells and every click left of the
            ' round columns are rejected.
            If Not IsNumeric(TP2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) And InStr(TP2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString, "/") = 0 Or tp2col < 5 Then
                MsgBox("Select a round to show the competitor list", MsgBoxStyle.Information, Me.Text)
                Exit Sub
            End If
        Else
            Exit Sub
        End If


        If OpenTournamentdatabase = False Then
            MsgBox("Unable to select the selected round for this category", MsgBoxStyle.Critical)
        Else
            ' For a position with no mapped category, this block is skipped and the form below is
            ' opened or tagged with the earlier selection still in place.
            If IsNothing(cmbcategoryDLNTaekoPlan(tp2row)) = False Then
                sSQL = "Select * from poule_indeling where pouledln='" & Replace(cmbcategoryDLNTaekoPlan(tp2row), "'", "''") & "'"
                ds_temp = db_toernooi.OpenRecordset(sSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)

                ' Values go both into shared variables and into the ini file under Algemeen.
                ' maincategory takes the caption from column 1, including the competitor count and
                ' any split letter.
                Inifile.SetValue("Algemeen", "Toernooivorm", ds_temp.Fields("toernooivorm").Value)
                Main_toernooivorm = ds_temp.Fields("toernooivorm").Value
                MaincategoryDLN = cmbcategoryDLNTaekoPlan(tp2row)
                maincategory = TP2.Rows(e.RowIndex).Cells(1).Value.ToString
                Inifile.SetValue("Algemeen", "MainCategory", TP2.Rows(e.RowIndex).Cells(1).Value.ToString)
                Inifile.SetValue("Algemeen", "mainCategoryDLN", cmbcategoryDLNTaekoPlan(tp2row))
                sPouledln = ds_temp.Fields("pouledln").Value
                toernooivorm = ds_temp.Fields("toernooivorm").Value

                ' Reverse of the column mapping in bereken_planning, where tp2col equals 4 + ronde
                ' + subronde. Columns 5, 6 and 7 give rounds 1, 2 and 3, and columns 8 and 9 give
                ' round 3 with subrounds 1 and 2.
                If tp2col = 5 Then
                    Ronde = 1
                    subronde = 0
                ElseIf tp2col = 6 Then
                    Ronde = 2
                    subronde = 0
                ElseIf tp2col = 7 Then
                    Ronde = 3
                    subronde = 0
                ElseIf tp2col = 8 Then
                    Ronde = 3
                    subronde = 1
                ElseIf tp2col = 9 Then
                    Ronde = 3
                    subronde = 2
                End If

                ' Black on yellow in round 3 is the mark bereken_planning sets on a pending
                ' elimination round; such a round is refused here and the database closed.
                If Ronde = 3 And TP2.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor.Equals(Color.Yellow) And TP2.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.ForeColor.Equals(Color.Black) Then
                    MsgBox("This is an elimination round and can not be completed in this module. Please select fight schedule to get to the fights", MsgBoxStyle.Critical, Me.Text)
                    CloseTournamentDatabase()
                    Exit Sub
                End If
                CloseTournamentDatabase()
            End If
        End If

        ' If TKW_Omroep_standard_2 is not open, it is shown in a host window; if it is open, its
        ' Tag is set to "Update" after the values above were stored.
        If IsOpenForm(TKW_Omroep_standard_2) = False Then
            Call ShowHostWindow(TKW_Omroep_standard_2)
        Else
            TKW_Omroep_standard_2.Tag = "Update"
        End If

    End Sub

    Private Sub tkw_tijdplanning_poomsae_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stores the form position so lees_positie can restore it on the next load.
        bewaar_positie(Me)
    End Sub

    Private Sub tkw_tijdplanning_poomsae_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form runs inside a docking HostWindow, so its parent is cast to one and takes the form's
    ''' title; this expects the form to be shown through a host window every time.
    ''' </summary>
    Private Sub tkw_tijdplanning_poomsae_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim HostWindow As Telerik.WinControls.UI.Docking.HostWindow
        HostWindow = Me.Parent
        HostWindow.Text = Me.Text
        FormLoad = False
        Me.BringToFront()
    End Sub
    Private Sub btnCourt1_Click(sender As System.Object, e As System.EventArgs) Handles btnCourt1.Click, btnCourt2.Click, btnCourt3.Click, btnCourt4.Click, btnCourt5.Click, btnCourt6.Click, btnCourt7.Click
        ' The court number is the ninth character of the button name: "btnCourt3" gives "3",
        ' converted into the shared defaultveld. This holds for single-digit courts, which covers
        ' all seven buttons.
        defaultveld = sender.name.ToString.Substring(8, 1)
        maak_catgroepen_taekoplan_volgorde()
        ' An open TKW_Omroep_standard_2 gets Tag "Clear" when the court changes, just as a round
        ' click gives it "Update".
        If IsOpenForm(TKW_Omroep_standard_2) = True Then
            TKW_Omroep_standard_2.Tag = "Clear"
        End If

        init_grid(TP2)
        vul_grid(TP2)
    End Sub

    ''' <summary>
    ''' Applies the same width split as init_grid on every resize. Resize can fire before init_grid
    ''' has created the columns, and the empty Catch absorbs that case.
    ''' </summary>
    Private Sub tkw_tijdplanning_poomsae_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Try
            With TP2
                .Columns(0).Width = (TP2.Width * 0.04)
                .Columns(1).Width = (TP2.Width * 0.4)
                .Columns(2).Width = (TP2.Width * 0.07)
                For i As Integer = 3 To 7
                    .Columns(i).Width = (TP2.Width * 0.08)
                Next
                Dim totwid As Integer = 0
                For i As Integer = 0 To 7
                    totwid = totwid + .Columns(i).Width
                Next
                .Columns(8).Width = TP2.Width - totwid
            End With
        Catch ex As Exception

        End Try
    End Sub
End Class
