' A broadcast-style form that lists the unplayed poomsae elimination matches for one court on the
' configured play date and shows names, clubs, flags, photos, round and scores. lees_data runs the
' query, has FillPanel rebuild one pnlEliminationFight per returned row, then fills each panel,
' reading each competitor's result row by the match's result ids. The form reads data once on
' Load. After Shown, Timer1 reloads whenever the form's Tag is set to "Update", and the refresh
' button reloads on demand. The shared FrameFight list ties panels to rows: index tel is both the
' row position and the panel position.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Docking
Friend Class TKW_Omroep_elimination
    ''' <summary>
    ''' Court number placed in the query's speelveld filter; set from defaultveld on Load and shown
    ''' in lblCourt.
    ''' </summary>
    Private actieve_veld As Integer
    Private aantal_banen As Integer
    Private laatste_actieve_veld As Integer
    Private recordplus As Integer
    Private scroll_Renamed As Boolean
    ''' <summary>
    ''' Panels in the same order as the rows of the last query; FillPanel clears and refills it on
    ''' every refresh, so each refresh starts from fresh panels.
    ''' </summary>
    Private FrameFight As New List(Of pnlEliminationFight)
    ''' <summary>
    ''' FindAllControls is called once on Load, and ResizeAllControls on every Resize with the
    ''' form's current size.
    ''' </summary>
    Dim RS As New FormResizer
    ''' <summary>
    ''' True until the form is first shown; Shown sets it to False.
    ''' </summary>
    Private FormLoad As Boolean = True

    ''' <summary>
    ''' Rebuilds every panel from the database: query the court's open matches, create one panel per
    ''' row, then fill names, flags, photos, round text and both competitors' scores. If the
    ''' database cannot be opened, nothing changes; any exception closes the database and is shown
    ''' in a message box.
    ''' </summary>
    Public Sub lees_data()
        Dim blokkade, aantal_partijen As Integer
        Dim hoofdrondenaam, rondenaam As String
        Dim hoofdpoulenaam As String
        Dim afbeelding As Boolean
        Dim Query As String
        Dim i, tel As Integer

        Dim datumzoek As String

        Try
            If OpenTournamentdatabase() Then


                Dim rs1 As DAO.Recordset
                Dim rs2 As DAO.Recordset
                Dim rsFoto As DAO.Recordset

                ' Opened once per refresh as a table-type recordset because Seek, used below for
                ' each competitor, works only on that type with an Index set.
                rsFoto = db_toernooi.OpenRecordset("foto_deelnemers", DAO.RecordsetTypeEnum.dbOpenTable, DAO.RecordsetOptionEnum.dbReadOnly)
                rsFoto.Index = "Startnummer"

                ' Play date from the ini file, falling back to today's date when the key is
                ' absent.
                speeldatum = Inifile.GetValue("Algemeen", "Speeldatum", Today)

                ' In a .NET format string "/" is the culture's date separator, so a culture using
                ' "-" or "." would yield those characters; the replaces turn them back into
                ' slashes for the #yyyy/MM/dd# Access literal.
                datumzoek = Format(speeldatum, "yyyy/MM/dd")
                datumzoek = Replace(datumzoek, "-", "/")
                datumzoek = Replace(datumzoek, ".", "/")

                'Veld bepalen waarvan scores ingelezen moeten worden
                Query = "SELECT toernooiindex.volgnummer,toernooiindex.dln,toernooiindex.ronde,toernooiindex.toernooivorm,ToernooiIndex.Speeldatum, "
                Query = Query & "Toernooiindex.notitie,ToernooiIndex.Subvolgnummer,ToernooiIndex.Speeltijd, ToernooiIndex.PartijStart,"
                Query = Query & "ToernooiIndex.Speelveld, ToernooiIndex.Speelpartij, toernooiindex.rondenaam, poomsaeresultsid1,"
                Query = Query & "poomsaeresultsid2,poule_indeling.PouleDln, poule_indeling.fullname AS Poulenaam, ToernooiIndex.Speler1, "
                Query = Query & "Toernooideelnemers.Naam_in_toernooi AS Deelnemer1,toernooideelnemers.gewichtok as gewichtok1,toernooideelnemers_1.gewichtok as gewichtok2, "
                Query = Query & "verenigingen.Naam AS Deelnemer1Team, landen.Landnaam AS Deelnemer1Land, ToernooiIndex.Speler2, "
                Query = Query & "Toernooideelnemers_1.Naam_in_toernooi AS Deelnemer2, verenigingen_1.Naam AS Deelnemer2Team, "
                Query = Query & "landen_1.Landnaam AS Deelnemer2Land,landen.afkorting as vlag1,landen_1.afkorting as vlag2,blokkade,fullname "

                Query = Query & "FROM (((ToernooiIndex LEFT JOIN (Toernooideelnemers LEFT JOIN (verenigingen LEFT JOIN landen "
                Query = Query & "ON verenigingen.Landcode = landen.Landcode) ON Toernooideelnemers.Verenigingsnummer = verenigingen.Verenigingsnummer) "
                Query = Query & "ON ToernooiIndex.Speler1 = Toernooideelnemers.Startnummer) LEFT JOIN ((Toernooideelnemers "
                Query = Query & "AS Toernooideelnemers_1 LEFT JOIN verenigingen AS verenigingen_1 ON Toernooideelnemers_1.Verenigingsnummer = verenigingen_1.Verenigingsnummer) "
                Query = Query & "LEFT JOIN landen AS landen_1 ON verenigingen_1.Landcode = landen_1.Landcode) ON ToernooiIndex.Speler2 = Toernooideelnemers_1.Startnummer) LEFT JOIN poule_indeling ON ToernooiIndex.dln = poule_indeling.PouleDln) left join speelklasse on speelklasse.speelklasseid=toernooideelnemers.gewichtsklasse "
                ' Keeps only matches of the selected category group on the active court and play
                ' date where both player numbers are zero or more and no result is stored;
                ' appending '' makes a Null uitslag compare like an empty one. Quotes in the group
                ' name are doubled to keep the SQL string intact.
                Query = Query & "WHERE categorie='" & Replace(SelectedCatgroup.ToString, "'", "''") & "' and speelveld=" & Trim(Str(actieve_veld)) & " and ToernooiIndex.Speeldatum=#" & datumzoek & "# AND ToernooiIndex.Speler1>=0 AND ToernooiIndex.Speler2>=0 and (toernooiindex.uitslag & '') ='' "
                ' Within a date, rows sort by the last two characters of Speeltijd and then by its
                ' third character, both compared as text.
                Query = Query & "ORDER BY ToernooiIndex.Speeldatum, right(ToernooiIndex.Speeltijd,2),mid(speeltijd,3,1)"


                rs1 = db_toernooi.OpenRecordset(Query, DAO.RecordsetTypeEnum.dbOpenDynaset, DAO.RecordsetOptionEnum.dbReadOnly)
                tel = 0

                ' With no rows the panels and the count of the previous refresh are cleared.
                If rs1.EOF = False Then


                    ' The loop below writes FrameFight.Item(tel) for every row, so the panels
                    ' built here must cover every row returned: a dynaset counts them all only
                    ' after MoveLast.
                    rs1.MoveLast()
                    rs1.MoveFirst()
                    FillPanel(rs1.RecordCount)
                    lblAantal.Text = Trim(Str(rs1.RecordCount))

                    With rs1
                        i = 0
                        Do While .EOF = False
                            'Ophalen gegevens categorie
                            Query = "Select * from [schemadata-" & .Fields("dln").Value & "] where rondenummer=" & .Fields("Ronde").Value

                            rs2 = db_toernooi.OpenRecordset(Query, DAO.RecordsetTypeEnum.dbOpenDynaset)
                            'Aantal partijen in ronde bepalen
                            aantal_partijen = rs2.Fields("aantal_partijen").Value * 2

                            FrameFight.Item(tel).Rondenaam = "Round of " & aantal_partijen
                            ' These shared values are overwritten for every row, so after the loop
                            ' they hold the last row's round and category.
                            mainRondenaam = FrameFight.Item(tel).Rondenaam
                            Ronde = rs2.Fields("rondenummer").Value
                            rs2.Close()

                            FrameFight.Item(tel).ID1 = .Fields("poomsaeresultsid1").Value
                            FrameFight.Item(tel).ID2 = .Fields("poomsaeresultsid2").Value

                            hoofdpoulenaam = (.Fields("Poulenaam").Value).ToString
                            maincategory = hoofdpoulenaam
                            MaincategoryDLN = .Fields("dln").Value
                            ' Appending "" turns a Null field into an empty string before it is
                            ' assigned.
                            FrameFight.Item(tel).Tijd = .Fields("partijstart").Value & ""
                            FrameFight.Item(tel).Nr = partijcode((.Fields("speeltijd").Value).ToString)
                            FrameFight.Item(tel).Info = (.Fields("notitie").Value).ToString & ""


                            ' The info line is shown only when the note has text.
                            If FrameFight.Item(tel).Info <> "" Then
                                FrameFight.Item(tel).InfoVisible = True
                            Else
                                FrameFight.Item(tel).InfoVisible = False
                            End If


                            ' A missing name shows "Not yet known" and hides that side's show
                            ' control.
                            If .Fields("deelnemer1").Value & "" <> "" Then
                                FrameFight.Item(tel).Deelnemer1 = .Fields("deelnemer1").Value & ""
                                FrameFight.Item(tel).Show1Visible = True
                            Else
                                FrameFight.Item(tel).Deelnemer1 = "Not yet known"
                                FrameFight.Item(tel).Show1Visible = False
                            End If
                            If .Fields("deelnemer2").Value & "" <> "" Then
                                FrameFight.Item(tel).Deelnemer2 = .Fields("deelnemer2").Value & ""
                                FrameFight.Item(tel).Show2Visible = True
                            Else
                                FrameFight.Item(tel).Deelnemer2 = "Not yet known"
                                FrameFight.Item(tel).Show2Visible = False
                            End If

                            FrameFight.Item(tel).Vereniging1 = .Fields("deelnemer1team").Value & ""
                            FrameFight.Item(tel).Vereniging2 = .Fields("deelnemer2team").Value & ""
                            FrameFight.Item(tel).Volgnummer = .Fields("volgnummer").Value
                            ' Stores the row index in the panel, matching its position in
                            ' FrameFight.
                            FrameFight.Item(tel).Tag = tel
                            FrameFight.Item(tel).Land1 = .Fields("deelnemer1land").Value & ""
                            FrameFight.Item(tel).Land2 = .Fields("deelnemer2land").Value & ""

                            ' The country abbreviation selects the flag image; no abbreviation
                            ' leaves no flag.
                            If (.Fields("vlag1").Value & "") <> "" Then
                                FrameFight.Item(tel).Vlag1 = FlagsFromResource.Flag(rs1.Fields("vlag1").Value)
                            Else
                                FrameFight.Item(tel).Vlag1 = Nothing
                            End If

                            If (.Fields("vlag2").Value & "") <> "" Then
                                FrameFight.Item(tel).Vlag2 = FlagsFromResource.Flag(rs1.Fields("vlag2").Value)
                            Else
                                FrameFight.Item(tel).Vlag2 = Nothing
                            End If

                            'Foto inladen
                            rsFoto.Index = "Startnummer"
                            rsFoto.Seek("=", .Fields("speler1").Value)
                            If rsFoto.NoMatch = False Then
                                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\tmp\" & rsFoto.Fields("fotonaam").Value) = False Then
                                    afbeelding = CreateFileFromPicture(rsFoto.Fields("fotodata"), My.Application.Info.DirectoryPath & "\tmp\" & rsFoto.Fields("fotonaam").Value)

                                    If afbeelding = True Then
                                        FrameFight.Item(tel).Foto1 = Nothing
                                        FrameFight.Item(tel).Foto1 = Image.FromFile(My.Application.Info.DirectoryPath & "\tmp\" & rsFoto.Fields("fotonaam").Value)
                                    Else
                                        FrameFight.Item(tel).Foto1 = Nothing
                                    End If
                                Else
                                    FrameFight.Item(tel).Foto1 = Image.FromFile(My.Application.Info.DirectoryPath & "\tmp\" & rsFoto.Fields("fotonaam").Value)
                                End If
                            Else
                                FrameFight.Item(tel).Foto1 = Nothing
                            End If
                            'Foto inladen
                            rsFoto.Index = "Startnummer"
                            rsFoto.Seek("=", .Fields("speler2").Value)
                            If rsFoto.NoMatch = False Then
                                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\tmp\" & rsFoto.Fields("fotonaam").Value) = False Then
                                    afbeelding = CreateFileFromPicture(rsFoto.Fields("fotodata"), My.Application.Info.DirectoryPath & "\tmp\" & rsFoto.Fields("fotonaam").Value)

                                    If afbeelding = True Then
                                        FrameFight.Item(tel).Foto2 = Nothing
                                        FrameFight.Item(tel).Foto2 = Image.FromFile(My.Application.Info.DirectoryPath & "\tmp\" & rsFoto.Fields("fotonaam").Value)
                                    Else
                                        FrameFight.Item(tel).Foto2 = Nothing
                                    End If
                                Else
                                    FrameFight.Item(tel).Foto2 = Image.FromFile(My.Application.Info.DirectoryPath & "\tmp\" & rsFoto.Fields("fotonaam").Value)
                                End If
                            Else
                                FrameFight.Item(tel).Foto2 = Nothing
                            End If

                            rondenaam = .Fields("rondenaam").Value

                            ' Round codes KF, HF and F and any code starting with R map to display
                            ' names; any other code keeps hoofdrondenaam from the previous row, or
                            ' adds nothing on the first row.
                            If rondenaam = "KF" Then
                                hoofdrondenaam = "Quarter Final"
                            ElseIf rondenaam = "HF" Then
                                hoofdrondenaam = "Semi final"
                            ElseIf rondenaam = "F" Then
                                hoofdrondenaam = "Final"
                            ElseIf Strings.Left(rondenaam, 1) = "R" Then
                                hoofdrondenaam = "Preliminary"
                            End If

                            ' E.g. pool "Juniors" in a KF round gives "Juniors, Quarter Final "
                            ' with a trailing space for the optional suffix below.
                            FrameFight.Item(tel).Categorie = hoofdpoulenaam & ", " & hoofdrondenaam & Space(1)

                            ' A non-null, non-zero subvolgnummer appends the fullname column in
                            ' brackets.
                            If IsDBNull((.Fields("subvolgnummer").Value)) = False Then
                                If CBool(.Fields("subvolgnummer").Value) = True Then
                                    FrameFight.Item(tel).Categorie = FrameFight.Item(tel).Categorie & "(" & .Fields("fullname").Value & ") "
                                End If
                            End If

                            ' Yes/No fields read as -1 for true and 0 for false; any other value
                            ' leaves the panel's default colour.
                            blokkade = .Fields("blokkade").Value
                            If blokkade = -1 Then
                                FrameFight.Item(tel).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF00)
                            ElseIf blokkade = 0 Then
                                FrameFight.Item(tel).BackColor = System.Drawing.SystemColors.Control ' FromOle(&H8000000F); Mono's FromOle ignores system colours
                            End If

                            ' Competitor 2's results are read only inside this branch. When ID1
                            ' has no row, neither side's scores, colours or form texts are
                            ' updated; when ID2 has none, competitor 2's are not.
                            Query = "Select * from PoomsaeResults_elimination where id=" & FrameFight.Item(tel).ID1
                            rs2 = db_toernooi.OpenRecordset(Query, DAO.RecordsetTypeEnum.dbOpenDynaset)

                            If rs2.EOF = False Then

                                If IsDBNull(rs2.Fields("totaaloverall").Value) = False Then
                                    ' Scores appear only once a total above zero is stored; a Null
                                    ' or zero total hides the score fields.
                                    If rs2.Fields("totaaloverall").Value > 0 Then
                                        FrameFight.Item(tel).Score1Visible = True
                                        FrameFight.Item(tel).Score1 = FixNumericOutput(rs2.Fields("totaaloverall").Value, decimalen)
                                        FrameFight.Item(tel).Average1Visible = True
                                        FrameFight.Item(tel).Average1 = FixNumericOutput(rs2.Fields("totaalaverage").Value, decimalen)


                                        FrameFight.Item(tel).Pres1Visible = True
                                        ' Tournament forms 4 to 6 and 7 to 9 put the presentation
                                        ' and technique averages into Pres and Acc the other way
                                        ' round; other form numbers leave both texts at the panel
                                        ' default.
                                        If .Fields("toernooivorm").Value >= 4 And .Fields("toernooivorm").Value <= 6 Then
                                            FrameFight.Item(tel).Pres1 = FixNumericOutput(rs2.Fields("totaalpresentatieaverage").Value, decimalen)
                                            FrameFight.Item(tel).Acc1 = FixNumericOutput(rs2.Fields("totaaltechniekaverage").Value, decimalen)
                                        ElseIf .Fields("toernooivorm").Value >= 7 And .Fields("toernooivorm").Value <= 9 Then
                                            FrameFight.Item(tel).Pres1 = FixNumericOutput(rs2.Fields("totaaltechniekaverage").Value, decimalen)
                                            FrameFight.Item(tel).Acc1 = FixNumericOutput(rs2.Fields("totaalpresentatieaverage").Value, decimalen)
                                        End If

                                    Else
                                        FrameFight.Item(tel).Score1Visible = False
                                        FrameFight.Item(tel).Average1Visible = False
                                        FrameFight.Item(tel).Pres1Visible = False
                                        FrameFight.Item(tel).Acc1Visible = False

                                    End If

                                Else
                                    FrameFight.Item(tel).Score1Visible = False
                                    FrameFight.Item(tel).Average1Visible = False
                                    FrameFight.Item(tel).Pres1Visible = False
                                    FrameFight.Item(tel).Acc1Visible = False
                                End If

                                ' Rank 1 highlights this side in lime; every other rank, including
                                ' 2, shows transparent.
                                If rs2.Fields("ranking").Value = 1 Then
                                    FrameFight.Item(tel).ChongBackcolor = System.Drawing.Color.Lime
                                ElseIf rs2.Fields("ranking").Value = 2 Then
                                    FrameFight.Item(tel).ChongBackcolor = System.Drawing.Color.Transparent
                                Else
                                    FrameFight.Item(tel).ChongBackcolor = System.Drawing.Color.Transparent
                                End If

                                ' Both round totals at zero means form 1 is not scored yet; with
                                ' two forms, zero form-2 totals mean form 2 is still due;
                                ' otherwise both are done and the button turns lime. E.g.
                                ' numberforms 2, form-1 totals 7 and 8, form-2 totals 0 and 0
                                ' gives "SHOW FORM (2)".
                                If rs2.Fields("totaalronde_tech").Value = 0 And rs2.Fields("totaalronde_pres").Value = 0 Then
                                    FrameFight.Item(tel).ShowForm1Text = "SHOW FORM (1)"
                                ElseIf rs2.Fields("numberforms").Value = 2 And (rs2.Fields("totaalronde_tech_vorm2").Value = 0 And rs2.Fields("totaalronde_pres_vorm2").Value = 0) Then
                                    FrameFight.Item(tel).ShowForm1Text = "SHOW FORM (2)"
                                Else
                                    FrameFight.Item(tel).ShowForm1Text = "Forms completed"
                                    FrameFight.Item(tel).ShowForm1Backcolor = Color.Lime

                                End If

                                ' The first result recordset is closed before rs2 is reused for
                                ' competitor 2.
                                rs2.Close()
                                Query = "Select * from PoomsaeResults_elimination where id=" & FrameFight.Item(tel).ID2
                                rs2 = db_toernooi.OpenRecordset(Query, DAO.RecordsetTypeEnum.dbOpenDynaset)

                                If rs2.EOF = False Then
                                    If IsDBNull(rs2.Fields("totaaloverall").Value) = False Then
                                        If rs2.Fields("totaaloverall").Value > 0 Then
                                            FrameFight.Item(tel).Score2Visible = True
                                            FrameFight.Item(tel).Score2 = FixNumericOutput(rs2.Fields("totaaloverall").Value, decimalen)
                                            FrameFight.Item(tel).Average2Visible = True
                                            FrameFight.Item(tel).Average2 = FixNumericOutput(rs2.Fields("totaalaverage").Value, decimalen)

                                            FrameFight.Item(tel).Pres2Visible = True
                                            If .Fields("toernooivorm").Value >= 4 And .Fields("toernooivorm").Value <= 6 Then
                                                FrameFight.Item(tel).Pres2 = FixNumericOutput(rs2.Fields("totaalpresentatieaverage").Value, decimalen)
                                                FrameFight.Item(tel).Acc2 = FixNumericOutput(rs2.Fields("totaaltechniekaverage").Value, decimalen)
                                            ElseIf .Fields("toernooivorm").Value >= 7 And .Fields("toernooivorm").Value <= 9 Then
                                                FrameFight.Item(tel).Pres2 = FixNumericOutput(rs2.Fields("totaaltechniekaverage").Value, decimalen)
                                                FrameFight.Item(tel).Acc2 = FixNumericOutput(rs2.Fields("totaalpresentatieaverage").Value, decimalen)
                                            End If

                                        Else
                                            FrameFight.Item(tel).Score2Visible = False
                                            FrameFight.Item(tel).Average2Visible = False
                                            FrameFight.Item(tel).Pres2Visible = False
                                            FrameFight.Item(tel).Acc2Visible = False

                                        End If
                                    Else
                                        FrameFight.Item(tel).Score2Visible = False
                                        FrameFight.Item(tel).Average2Visible = False
                                        FrameFight.Item(tel).Pres2Visible = False
                                        FrameFight.Item(tel).Acc2Visible = False
                                    End If

                                    If rs2.Fields("ranking").Value = 1 Then
                                        FrameFight.Item(tel).hongBackcolor = System.Drawing.Color.Lime
                                    ElseIf rs2.Fields("ranking").Value = 2 Then
                                        FrameFight.Item(tel).hongBackcolor = System.Drawing.Color.Transparent
                                    Else
                                        FrameFight.Item(tel).hongBackcolor = System.Drawing.Color.Transparent
                                    End If

                                    ' The winner control is made visible only when competitor 2's
                                    ' result row exists.
                                    FrameFight.Item(tel).WinnerVisible = True

                                    If rs2.Fields("totaalronde_tech").Value = 0 And rs2.Fields("totaalronde_pres").Value = 0 Then
                                        FrameFight.Item(tel).ShowForm2Text = "SHOW FORM (1)"
                                    ElseIf rs2.Fields("numberforms").Value = 2 And (rs2.Fields("totaalronde_tech_vorm2").Value = 0 And rs2.Fields("totaalronde_pres_vorm2").Value = 0) Then
                                        FrameFight.Item(tel).ShowForm2Text = "SHOW FORM (2)"
                                    Else
                                        FrameFight.Item(tel).ShowForm2Text = "Forms completed"
                                        FrameFight.Item(tel).ShowForm2Backcolor = Color.Lime
                                    End If
                                End If

                            End If


                            ' Closes whichever result recordset is still open: competitor 1's when
                            ' it had no row, otherwise competitor 2's.
                            rs2.Close()
                            tel = tel + 1
                            .MoveNext()
                        Loop

                    End With

                Else
                    ' No open matches: all panels are removed and the count shows zero.
                    FillPanel(0)
                    lblAantal.Text = "0"
                End If

                rs1.Close()
                ' Closing the database here also follows the photo recordset being closed.
                sluit(rsFoto)

                CloseTournamentDatabase()
            End If

        Catch ex As Exception
            ' Closes the database on any error so the next refresh can open it again.
            CloseTournamentDatabase()
            MsgBox(ex.GetBaseException.ToString)
        End Try
        ' Runs after both the normal and the error path.
        GC.Collect()
    End Sub

    Private Sub TKW_Omroep_elimination_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

    End Sub
    Private Sub TKW_Omroep_elimination_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate

        ' The position is stored whenever the form loses activation, as well as on close.
        Call bewaar_positie(Me)

    End Sub
    Private Sub TKW_Omroep_elimination_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim KeyCode As Integer = eventArgs.KeyCode
        ' Keys keeps modifiers above bit 16 (Shift &H10000, Control &H20000, Alt &H40000), so this
        ' division yields 1, 2 and 4 combined; Ctrl+Shift+A, &H30041, gives 3.
        Dim Shift As Integer = eventArgs.KeyData \ &H10000

    End Sub
    Private Sub TKW_Omroep_elimination_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Resultfile As String = ""

        ' Any error in the steps below jumps to L0, whose Resume Next continues with the statement
        ' after the one that failed.
        On Error GoTo L0
        RS.FindAllControls(Me)
        ' Restores the position that bewaar_positie stores on deactivate and close.
        lees_positie(Me)
        actieve_veld = defaultveld
        ' The caption repeats the court number that lees_data filters on.
        Me.lblCourt.Text = "Court " & defaultveld

        recordplus = 0

        ' The form is shown before the first read, so it appears while the panels fill; lees_data
        ' catches its own errors.
        Me.Show()
        lees_data()
        Exit Sub
L0:
        Resume Next

    End Sub

    Private Sub TKW_Omroep_elimination_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next

        ' Only for normal and maximized windows, a negative top is moved to 100 and a negative
        ' left to 0 so the window's corner stays on screen.
        If Me.WindowState = FormWindowState.Normal Or Me.WindowState = FormWindowState.Maximized Then
            If Me.Top < 0 Then
                Me.Top = 100
            End If
            If Me.Left < 0 Then
                Me.Left = 0
            End If
        End If
        ' Passes the new size on every resize, with any error skipped by Resume Next.
        RS.ResizeAllControls(Me, Me.Width, Me.Height)


    End Sub
    Private Sub TKW_Omroep_elimination_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        On Error Resume Next

        Call bewaar_positie(Me)
        ' Stops the timer so no Tick reloads data after the form has closed.
        Timer1.Enabled = False

    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' Tag acts as a request flag set elsewhere; clearing it before reloading makes one request
        ' cause one reload, and a request set later is caught on a later tick.
        If Me.Tag = "Update" Then
            Me.Tag = ""
            lees_data()
        End If
    End Sub

    ''' <summary>
    ''' Replaces all panels with aantal new empty ones and mirrors them in FrameFight, always
    ''' returning True. Layout is suspended so the whole rebuild is laid out once.
    ''' </summary>
    Private Function FillPanel(ByVal aantal As Integer) As Boolean

        RadScrollablePanel1.SuspendLayout()

        ' Disposing a control removes it from its parent's collection, so removing element 0 each
        ' pass empties the container; children are disposed before their panel.
        While RadScrollablePanel1.PanelContainer.Controls.Count > 0

            Try

                While RadScrollablePanel1.PanelContainer.Controls(0).Controls.Count > 0
                    RadScrollablePanel1.PanelContainer.Controls(0).Controls(0).Dispose()
                End While

                RadScrollablePanel1.PanelContainer.Controls(0).Dispose()

            Catch ex As Exception

            End Try

        End While

        ' Cleared only after the old panels are gone, then refilled in step with the new ones so
        ' FrameFight(i - 1) is panel i.
        FrameFight.Clear()
        For i = 1 To aantal
            Dim pnl As New pnlEliminationFight
            With pnl
                .Size = New System.Drawing.Size(1035, 237)
                ' Panels stack 237 pixels apart with a 10-pixel top margin: i = 1 sits at y 10, i
                ' = 2 at 247; with a height of 237 they touch.
                .Location = New System.Drawing.Point(10, (i * 237) - 227)
                ' Trim on the integer yields names such as "Competitordetail1".
                .Name = "Competitordetail" & Trim(i)
            End With
            RadScrollablePanel1.PanelContainer.Controls.Add(pnl)
            FrameFight.Add(pnl)
        Next

        RadScrollablePanel1.ResumeLayout()

        Return True

    End Function

    Private Sub TKW_Omroep_elimination_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' The form is expected to be hosted in a docking HostWindow; its title is copied to the
        ' host so the tab shows it.
        Dim hw As Telerik.WinControls.UI.Docking.HostWindow = Me.Parent

        hw.Text = Me.Text

        FormLoad = False
        Me.BringToFront()
        ' Polling starts only here, after the first read done in Load.
        Timer1.Enabled = True

    End Sub

    Private Sub Scrollbar_ValueChanged(sender As Object, e As EventArgs)


    End Sub

    Private Sub TKW_Omroep_elimination_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus

    End Sub

    Private Sub CmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        ' Reloads at once, without waiting for an "Update" request.
        lees_data()
    End Sub
End Class
