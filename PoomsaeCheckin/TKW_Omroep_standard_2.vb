''' <summary>
''' Shows a check-in list for one poomsae category, round and subround, with one detail panel per
''' entry, and lets an operator mark each entry present or absent. lees_data opens the tournament
''' database and fills the header labels. FillPanel rebuilds one panel for each row of the main
''' query, and lees_data then fills those panels in start order. The panel click handlers write
''' NoParticipation back to PoomsaeResults, refresh the active count and recompute the time
''' planning. Timer2 polls the form's Tag so other code can ask for a reload ("Update") or an empty
''' screen ("Clear").
''' </summary>
Public Class TKW_Omroep_standard_2
    Dim aantal_banen As Integer
    ''' <summary>
    ''' Set to zero on each load; nothing in this class reads it.
    ''' </summary>
    Dim recordplus As Integer
    ''' <summary>
    ''' True while the Load handler runs lees_data, and cleared again in Load and Shown.
    ''' </summary>
    Dim FormLoad As Boolean

    ''' <summary>
    ''' Panels in display order: position n holds the panel for the n-th row in startvolgorde order,
    ''' and the click handlers use sender.Tag as an index into this list.
    ''' </summary>
    Dim CompetitorDetail As New List(Of pnlCompetitorDetail)
    Dim RS As New FormResizer


    Private Sub chkRoulatie_Click(ByRef Value As Integer)

        Dim err_appl As Integer = 0

        err_appl = Value
    End Sub

    Private Sub cmdSetup_Click()
        modHostWindow.ShowHostWindow(TKW_Setup1)
    End Sub

    ''' <summary>
    ''' Reads the selected category and round from the tournament database and fills the labels and
    ''' one panel per entry. It depends on the shared selection values (toernooivorm,
    ''' MaincategoryDLN, Ronde, subronde, SplitAanduiding) and does nothing unless
    ''' Taekoplan_Connected is set. Runtime errors jump to LeesFout, which reports them and resumes
    ''' with the next statement, so one bad field leaves that panel property unfilled but the loop
    ''' carries on.
    ''' </summary>
    Public Sub lees_data()
        ' leest alle data over het tornooi
        ' en plaatst deze in database toernooi


        Dim yourRecordset, yourDeelnemersRecordset, yourFotoRecordset, yourPoomsaeResultsRecordset, yourLandenRecordset, yourToernooiIndexRecordset As DAO.Recordset
        Dim sql As String
        Dim ok As Boolean = False
        Dim TempFile As String = ""
        Dim deelnemernummer As String
        Dim deelnemer As String = ""
        Dim vereniging As String = ""
        Dim volgnummer As Integer = 0
        Dim looprecord As Integer
        Dim fldname As String
        Dim orderby As String


        ' From here on, any runtime error goes to LeesFout at the end of the method.
        On Error GoTo LeesFout
        If Taekoplan_Connected Then

            If OpenTournamentdatabase() Then
                ' The table-type recordsets are opened with an Index so that Seek can be used on
                ' them later; Seek works only on table-type recordsets that have a current index.
                yourToernooiIndexRecordset = db_toernooi.OpenRecordset("ToernooiIndex", DAO.RecordsetTypeEnum.dbOpenTable)
                yourToernooiIndexRecordset.Index = "Volgnummer"

                yourDeelnemersRecordset = db_toernooi.OpenRecordset("Toernooideelnemers", DAO.RecordsetTypeEnum.dbOpenTable)
                yourDeelnemersRecordset.Index = "Startnummer"

                yourFotoRecordset = db_toernooi.OpenRecordset("foto_deelnemers", DAO.RecordsetTypeEnum.dbOpenTable)
                yourFotoRecordset.Index = "Startnummer"

                yourPoomsaeResultsRecordset = db_toernooi.OpenRecordset("Poomsaeresults", DAO.RecordsetTypeEnum.dbOpenTable)
                yourPoomsaeResultsRecordset.Index = "ID"

                yourLandenRecordset = db_toernooi.OpenRecordset("Landen", DAO.RecordsetTypeEnum.dbOpenTable)
                yourLandenRecordset.Index = "landcode"

                cmdVeld.BackColor = Color.Lime
                cmdVeld.Visible = True
                ' Str puts a leading space in front of a positive number and Trim removes it, so
                ' court 3 shows as "Selected Court 3".
                cmdVeld.Text = "Selected Court" & Space(1) & Trim(Str(defaultveld))

                ' With no split letter set, the whole category is counted; with one set, only rows
                ' whose split column equals that letter are counted.
                If SplitAanduiding = "" Then
                    sql = "Select * from PoomsaeResults where toernooivorm=" & toernooivorm & " and dln='" & Replace(MaincategoryDLN, "'", "''") & "' and ronde=" & Ronde & " and subronde=" & subronde & " order by id"
                ElseIf SplitAanduiding <> "" Then
                    sql = "Select * from PoomsaeResults where split='" & Replace(SplitAanduiding, "'", "''") & "' and toernooivorm=" & toernooivorm & " and dln='" & Replace(MaincategoryDLN, "'", "''") & "' and ronde=" & Ronde & " and subronde=" & subronde & " order by id"
                End If
                yourRecordset = db_toernooi.OpenRecordset(sql, DAO.RecordsetTypeEnum.dbOpenDynaset)

                ' Participants counts all rows of the category, round and subround, including
                ' entries marked absent; a dynaset counts them all only after MoveLast.
                If Not yourRecordset.EOF Then yourRecordset.MoveLast()
                lblAantal.Text = Trim(CStr(yourRecordset.RecordCount))

                ' This count leaves out rows marked NoParticipation, which gives the number of
                ' active entries. Unlike the count above, it ignores SplitAanduiding, so it always
                ' covers every split of the round.
                sql = "Select count(1) as aantal from PoomsaeResults where toernooivorm=" & toernooivorm & " and dln='" & Replace(MaincategoryDLN, "'", "''") & "' and ronde=" & Ronde & " and subronde=" & subronde & " and NoParticipation=false"
                yourRecordset = db_toernooi.OpenRecordset(sql, DAO.RecordsetTypeEnum.dbOpenDynaset)

                lblActief.Text = yourRecordset("aantal").Value.ToString

                yourRecordset.Close()

                ' Panels appear in start order, and the running number shown on each panel follows
                ' that order.
                orderby = "startvolgorde asc"

                If SplitAanduiding = "" Then
                    sql = "Select id,startvolgorde,deelnemer1,deelnemer2,deelnemer3,deelnemer4,deelnemer5,VE.naam,VE2.naam,VE3.naam,VE4.naam,VE5.naam,afkorting,totaaloverall,NoParticipation,ranking,rankingoffset,totaalaverage,totaaltechniekaverage,totaalpresentatieaverage,split,diskwalificatie "
                    sql = sql & "from (((((PoomsaeResults PR "
                    ' The vereniging columns are converted with cdbl so they match the numeric
                    ' verenigingsnummer key. Left joins keep an entry even when a club slot has no
                    ' match, in which case that club name comes back as Null.
                    sql = sql & "left join verenigingen VE on VE.verenigingsnummer=cdbl(PR.vereniging)) "
                    sql = sql & "left join verenigingen VE2 on VE2.verenigingsnummer=cdbl(PR.vereniging2)) "
                    sql = sql & "left join verenigingen VE3 on VE3.verenigingsnummer=cdbl(PR.vereniging3)) "
                    sql = sql & "left join verenigingen VE4 on VE4.verenigingsnummer=cdbl(PR.vereniging4)) "
                    sql = sql & "left join verenigingen VE5 on VE5.verenigingsnummer=cdbl(PR.vereniging5)) "
                    ' The country code, and so the flag, is taken only from the first
                    ' participant's club (VE).
                    sql = sql & "left join landen on landen.landcode=VE.landcode "
                    sql = sql & "where toernooivorm=" & toernooivorm & " and dln='" & Replace(MaincategoryDLN, "'", "''") & "' and ronde=" & Ronde & " and subronde=" & subronde & " order by " & orderby
                Else
                    sql = "Select id,startvolgorde,deelnemer1,deelnemer2,deelnemer3,deelnemer4,deelnemer5,VE.naam,VE2.naam,VE3.naam,VE4.naam,VE5.naam,afkorting,totaaloverall,NoParticipation,ranking,rankingoffset,totaalaverage,totaaltechniekaverage,totaalpresentatieaverage,split,diskwalificatie "
                    sql = sql & "from (((((PoomsaeResults PR "
                    sql = sql & "left join verenigingen VE on VE.verenigingsnummer=cdbl(PR.vereniging)) "
                    sql = sql & "left join verenigingen VE2 on VE2.verenigingsnummer=cdbl(PR.vereniging2)) "
                    sql = sql & "left join verenigingen VE3 on VE3.verenigingsnummer=cdbl(PR.vereniging3)) "
                    sql = sql & "left join verenigingen VE4 on VE4.verenigingsnummer=cdbl(PR.vereniging4)) "
                    sql = sql & "left join verenigingen VE5 on VE5.verenigingsnummer=cdbl(PR.vereniging5)) "
                    sql = sql & "left join landen on landen.landcode=VE.landcode "
                    ' In split mode there is an extra filter: for forms 5, 6, 8 and 9 only rows
                    ' with team>0 are listed, while forms 4, 7 and anything above 9 are listed
                    ' without the team condition.
                    sql = sql & "where split='" & Replace(SplitAanduiding, "'", "''") & "' and toernooivorm=" & toernooivorm & " and dln='" & Replace(MaincategoryDLN, "'", "''") & "' and ronde=" & Ronde & " and  (((toernooivorm=5 or toernooivorm=6 or toernooivorm=8 or toernooivorm=9) and team>0) or toernooivorm=4 or toernooivorm=7 or toernooivorm>9) and subronde=" & subronde & " order by " & orderby
                End If
                yourRecordset = db_toernooi.OpenRecordset(sql, DAO.RecordsetTypeEnum.dbOpenDynaset)
                If IsNothing(yourRecordset) Then
                    yourRecordset.Close()

                    Exit Sub
                End If

                ' The dynaset must be moved to the last row before RecordCount gives the full row
                ' count. FillPanel needs that count to build exactly one panel per row before the
                ' loop fills them.
                If Not yourRecordset.EOF Then yourRecordset.MoveLast()
                FillPanel(yourRecordset.RecordCount)
                ' Also stores the row count in the shared Androidindexcount value.
                Androidindexcount = yourRecordset.RecordCount

                looprecord = 0
                If Not yourRecordset.EOF Then
                    With yourRecordset
                        ' MoveFirst is needed because the MoveLast above left the cursor on the
                        ' last row.
                        .MoveFirst()
                        volgnummer = 0
                        While Not .EOF
                            volgnummer = volgnummer + 1
                            CompetitorDetail(looprecord).Visible = True

                            CompetitorDetail(looprecord).Index1 = looprecord
                            ' The shown number is the 1-based position in start order, not the
                            ' database id; the id goes into VolgNummer further down.
                            CompetitorDetail(looprecord).Nummer = Trim(Str(volgnummer))


                            ' A disqualified entry gets a red frame and every other entry a white
                            ' one.
                            If CBool(yourRecordset.Fields("Diskwalificatie").Value) = True Then
                                CompetitorDetail(looprecord).FrameBackcolor = Color.Red
                            Else
                                CompetitorDetail(looprecord).FrameBackcolor = Color.White
                            End If

                            vereniging = ""
                            deelnemer = ""

                            ' Builds the participant text from up to five Deelnemer columns,
                            ' joined with "/". For example, a pair whose two numbers are both
                            ' found gives "Name1/Name2". A number with no match in
                            ' Toernooideelnemers, found by Seek on the Startnummer index, adds
                            ' nothing.
                            For t = 1 To 5

                                fldname = "Deelnemer" & Trim(CStr(t))
                                deelnemernummer = CStr(yourRecordset.Fields(fldname).Value)


                                yourDeelnemersRecordset.Seek("=", deelnemernummer)
                                If Not yourDeelnemersRecordset.NoMatch Then
                                    If deelnemer = "" Then
                                        deelnemer = deelnemer & yourDeelnemersRecordset.Fields("naam_in_toernooi").Value.ToString
                                    Else
                                        deelnemer = deelnemer & "/" & yourDeelnemersRecordset.Fields("naam_in_toernooi").Value.ToString
                                    End If
                                End If

                            Next
                            CompetitorDetail(looprecord).Deelnemer = deelnemer


                            vereniging = ""

                            ' Builds the club text the same way, but drops duplicates. InStr
                            ' checks whether the name already appears anywhere in the text
                            ' collected so far, so two participants from the same club give a
                            ' single name, and a name that is part of an earlier one is also
                            ' skipped. The deelnemer variable is reused here to hold each club
                            ' name.
                            For t = 1 To 5

                                If t = 1 Then
                                    deelnemer = yourRecordset.Fields("VE.naam").Value.ToString
                                ElseIf t > 1 Then
                                    If Not IsDBNull(yourRecordset.Fields("VE" & CStr(t) & ".naam").Value.ToString) Then
                                        deelnemer = yourRecordset.Fields("VE" & CStr(t) & ".naam").Value.ToString
                                    Else
                                        deelnemer = ""
                                    End If
                                End If
                                If deelnemer <> "" Then
                                    If InStr(vereniging, deelnemer) = 0 Then
                                        If vereniging = "" Then
                                            vereniging = vereniging & deelnemer
                                        Else
                                            vereniging = vereniging & "/" & deelnemer
                                        End If
                                    End If
                                End If
                            Next
                            CompetitorDetail(looprecord).Vereniging = vereniging


                            CompetitorDetail(looprecord).VolgNummer = yourRecordset.Fields("id").Value


                            ' Appending "" turns a Null afkorting into an empty string, so a
                            ' missing country shows as blank and gets no flag.
                            CompetitorDetail(looprecord).Land = yourRecordset.Fields("afkorting").Value & ""

                            If yourRecordset.Fields("afkorting").Value & "" <> "" Then
                                CompetitorDetail(looprecord).Vlag = FlagsFromResource.Flag(yourRecordset.Fields("afkorting").Value)
                            Else
                                CompetitorDetail(looprecord).Vlag = Nothing
                            End If

                            ' The flag is set again, and the photo is looked up, only when the
                            ' first participant is found in Toernooideelnemers.
                            yourDeelnemersRecordset.Seek("=", yourRecordset.Fields("deelnemer1").Value)
                            If Not yourDeelnemersRecordset.NoMatch Then

                                If Not IsDBNull(yourRecordset.Fields("afkorting").Value) Then
                                    If (yourRecordset.Fields("afkorting").Value & "") <> "" Then
                                        CompetitorDetail(looprecord).Vlag = FlagsFromResource.Flag(yourRecordset.Fields("afkorting").Value)
                                    Else
                                        CompetitorDetail(looprecord).Vlag = Nothing
                                    End If
                                Else
                                    CompetitorDetail(looprecord).Vlag = Nothing
                                End If

                                ' Photos are loaded only for forms 4, 7 and above 9. The photo is
                                ' looked up by the participant's startnummer.
                                If toernooivorm = 4 Or toernooivorm = 7 Or toernooivorm > 9 Then
                                    yourFotoRecordset.Index = "Startnummer"
                                    yourFotoRecordset.Seek("=", yourDeelnemersRecordset.Fields("startnummer"))
                                    If Not yourFotoRecordset.NoMatch Then
                                        Randomize()
                                        ' Makes an 8-digit random file prefix.
                                        ' Int(100000000*Rnd())+1 lies between 1 and 100000000, and
                                        ' adding 100000000 and taking the right 8 characters keeps
                                        ' the leading zeros. For example, Rnd 0.25 gives 25000001
                                        ' + 100000000 = 125000001, which becomes "25000001".
                                        TempFile = Microsoft.VisualBasic.Right(CLng(Int((100000000 * Rnd()) + 1)) + 100000000, 8)
                                        ' The stored picture bytes are written to a file in the
                                        ' application's tmp folder, and the panel image is then
                                        ' loaded from that file.
                                        ok = CreateFileFromPicture(yourFotoRecordset.Fields("fotodata"), My.Application.Info.DirectoryPath & "\tmp\" & TempFile & yourFotoRecordset.Fields("fotonaam").Value)
                                        If ok Then
                                            ' A picture that fails to load leaves the panel
                                            ' without a photo instead of going to LeesFout; the
                                            ' next statement turns the normal error handler back
                                            ' on.
                                            On Error Resume Next
                                            CompetitorDetail(looprecord).Foto = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "\tmp\" & TempFile & yourFotoRecordset.Fields("fotonaam").Value)

                                            On Error GoTo LeesFout
                                        Else
                                            CompetitorDetail(looprecord).Foto = Nothing

                                        End If
                                    Else
                                        CompetitorDetail(looprecord).Foto = Nothing
                                    End If
                                    On Error Resume Next
                                End If

                            End If
                            ' Turns LeesFout back on for the rest of the row, since the photo
                            ' branch may have left Resume Next active.
                            On Error GoTo LeesFout

                            lblCategorie.Text = maincategory

                            ' Scores and ranking are shown only once totaaloverall is positive. A
                            ' row with a Null or zero total has all four result fields hidden.
                            If Not IsDBNull(yourRecordset.Fields("totaaloverall").Value) AndAlso yourRecordset.Fields("totaaloverall").Value > 0 Then
                                CompetitorDetail(looprecord).OverallscoreVisible = True
                                CompetitorDetail(looprecord).Overallscore = FixNumericOutput(.Fields("totaaloverall").Value, 1)

                                CompetitorDetail(looprecord).RankingVisible = True

                                If subronde <> 0 Then
                                    ' In a subround, the stored ranking is relative and
                                    ' rankingoffset moves it to the overall place. For example,
                                    ' ranking 2 with offset 8 shows as 10.
                                    CompetitorDetail(looprecord).Ranking = FixNumericOutput(CDbl(.Fields("ranking").Value) + CDbl(.Fields("rankingoffset").Value), 0)
                                Else
                                    CompetitorDetail(looprecord).Ranking = FixNumericOutput(.Fields("ranking").Value, 0)

                                End If

                                ' Average and second score are shown only for forms below 10.
                                ' Forms 4 to 6 show the presentation average, and forms 7 to 9
                                ' show the technique average in the same slot.
                                If toernooivorm < 10 Then

                                    CompetitorDetail(looprecord).AverageVisible = True
                                    CompetitorDetail(looprecord).Average = FixNumericOutput(.Fields("totaalaverage").Value, decimalen)

                                    CompetitorDetail(looprecord).PresentationVisible = True

                                    If toernooivorm >= 4 And toernooivorm <= 6 Then
                                        CompetitorDetail(looprecord).Presentation = FixNumericOutput(.Fields("totaalpresentatieaverage").Value, decimalen)
                                    ElseIf toernooivorm >= 7 And toernooivorm <= 9 Then
                                        CompetitorDetail(looprecord).Presentation = FixNumericOutput(.Fields("totaaltechniekaverage").Value, decimalen)
                                    End If
                                End If
                            Else
                                CompetitorDetail(looprecord).PresentationVisible = False
                                CompetitorDetail(looprecord).RankingVisible = False
                                CompetitorDetail(looprecord).OverallscoreVisible = False
                                CompetitorDetail(looprecord).AverageVisible = False

                            End If

                            ' The two icons mirror NoParticipation: one is on when the entry takes
                            ' part, the other when it is marked absent.
                            CompetitorDetail(looprecord).CompetitorOk = Not .Fields("NoParticipation").Value
                            CompetitorDetail(looprecord).CompetitorNotOk = .Fields("NoParticipation").Value

                            If Not IsDBNull(.Fields("Split").Value) Then
                                ' Only split letters A to D show a split marker, each with its own
                                ' colour. Any other non-null value hides the marker and leaves
                                ' Split and SplitColor as they were.
                                CompetitorDetail(looprecord).SplitVisible = (.Fields("Split").Value = "A" Or .Fields("Split").Value = "B" Or .Fields("Split").Value = "C" Or .Fields("Split").Value = "D")
                                If .Fields("Split").Value = "A" Then
                                    CompetitorDetail(looprecord).Split = "A"
                                    CompetitorDetail(looprecord).SplitColor = Color.Lime
                                ElseIf .Fields("Split").Value = "B" Then
                                    CompetitorDetail(looprecord).Split = "B"
                                    CompetitorDetail(looprecord).SplitColor = Color.Yellow
                                ElseIf .Fields("Split").Value = "C" Then
                                    CompetitorDetail(looprecord).Split = "C"
                                    CompetitorDetail(looprecord).SplitColor = Color.Blue
                                ElseIf .Fields("Split").Value = "D" Then
                                    CompetitorDetail(looprecord).Split = "D"
                                    CompetitorDetail(looprecord).SplitColor = Color.Magenta
                                End If
                            End If

                            looprecord = looprecord + 1
                            .MoveNext()
                        End While
                    End With
                End If
                yourRecordset.Close()
                ' The helper recordsets are closed before CloseTournamentDatabase closes the
                ' database they belong to.
                sluit(yourToernooiIndexRecordset)
                sluit(yourFotoRecordset)
                sluit(yourDeelnemersRecordset)
                sluit(yourPoomsaeResultsRecordset)
                sluit(yourLandenRecordset)
                CloseTournamentDatabase()
            Else
                MsgBox("Error while reading the competitors for this round. Please try again.", MsgBoxStyle.Critical)
            End If
        End If


        Exit Sub

LeesFout:
        ' VB runtime error 94 (invalid use of Null) is resumed silently, so a Null field just
        ' skips that statement. Other errors show a message box and are then resumed as well.
        If Err.Number = 94 Then
            Resume Next
        End If
        MsgBox(CStr(Err.Number) & " " & Err.Description)
        Resume Next
    End Sub

    ''' <summary>
    ''' Rebuilds the scrollable panel with aantal empty competitor panels, with layout suspended
    ''' during the rebuild. Calling it with 0 leaves the panel and the CompetitorDetail list empty.
    ''' </summary>
    Private Function FillPanel(ByVal aantal As Integer) As Boolean
        RadScrollablePanel1.PanelContainer.SuspendLayout()

        ' Disposing a child control also removes it from the container, so Controls(0) moves on to
        ' the next child. The outer loop starts the inner one again if a Dispose throws, until no
        ' controls are left.
        Do While (RadScrollablePanel1.PanelContainer.Controls.Count > 0)


            Try

                Do While RadScrollablePanel1.PanelContainer.Controls.Count > 0

                    RadScrollablePanel1.PanelContainer.Controls(0).Dispose()
                Loop
            Catch ex As Exception
            End Try

        Loop


        ' The list is cleared together with the controls, so its indexes stay in step with the new
        ' panels.
        CompetitorDetail.Clear()

        For t = 1 To aantal
            Dim pnlm As New pnlCompetitorDetail
            With pnlm
                .Size = New Size(1035, 100)
                ' Panels are 100 pixels high and stacked from y=10: t=1 is placed at 10, t=2 at
                ' 110, and so on.
                .Location = New Point(10, t * 100 - 90)
                .Name = "Competitordetail" & Trim(t)
                RadScrollablePanel1.PanelContainer.Controls.Add(pnlm)
                CompetitorDetail.Add(pnlm)
                ' Every panel's icon clicks go to the two handlers below, which find the panel
                ' through sender.Tag.
                AddHandler pnlm.imgOkclick, AddressOf imgOk_click
                AddHandler pnlm.imgNotOkclick, AddressOf imgNotOk_click
            End With
        Next
        RadScrollablePanel1.PanelContainer.ResumeLayout()
    End Function

    Private Sub TKW_Omroep_standard_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
    End Sub

    ''' <summary>
    ''' Restores the saved window position, reads the play date and main category from the ini file
    ''' (the date defaults to today), then loads the list while FormLoad is set.
    ''' </summary>
    Private Sub TKW_Omroep_standard_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        Dim thisdate As Date
        Dim platformtxt As String = ""
        FormLoad = True

        lees_positie(Me)

        speeldatum = Inifile.GetValue("Algemeen", "Speeldatum", Today)
        maincategory = Inifile.GetValue("Algemeen", "MainCategory", "")

        thisdate = Format(speeldatum, "yyyy/MM/dd")
        thisdate = Replace(thisdate, "-", "/")
        thisdate = Replace(thisdate, ".", "/")

        recordplus = 0

        lees_data()

        FormLoad = False

        Me.Show()
    End Sub

    Private Sub TKW_Omroep_standard_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        On Error Resume Next

    End Sub

    Private Sub TKW_Omroep_standard_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Polls the form's Tag. "Update" is cleared before the reload, so it runs once. "Clear" is not
    ''' cleared here, so the screen is emptied on every tick until the Tag changes.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick

        If Me.Tag = "Update" Then
            Me.Tag = ""
            lees_data()
        ElseIf Me.Tag = "Clear" Then
            FillPanel(0)
            cmdVeld.BackColor = Color.Lime
            cmdVeld.Visible = True
            cmdVeld.Text = "Selected Court" & Space(1) & Trim(Str(defaultveld))

            lblCategorie.Text = ""
            lblAantal.Text = "0"

            lblActief.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Sets NoParticipation back to false for the clicked entry, but only while its ranking is
    ''' still 0. An entry that already has a ranking is refused with a message. After a change, the
    ''' active count and icons are refreshed and the time planning is recomputed.
    ''' </summary>
    Private Sub imgNotOk_click(sender As Object, e As EventArgs)
        ' The sender's Tag is used as the index into CompetitorDetail, whose VolgNummer holds the
        ' PoomsaeResults id.
        Dim idx As Integer = sender.Tag

        Dim sql As String = ""
        Dim yourRecordset As DAO.Recordset = Nothing

        Try

            If OpenTournamentdatabase() Then


                sql = "Select ranking from poomsaeresults where  id=" & CLng(CompetitorDetail(idx).VolgNummer)
                yourRecordset = db_toernooi.OpenRecordset(sql, DAO.RecordsetTypeEnum.dbOpenDynaset)
                If yourRecordset.Fields("Ranking").Value = 0 Then
                    sql = "Update poomsaeresults set NoParticipation=false where id=" & CLng(CompetitorDetail(idx).VolgNummer)
                    db_toernooi.Execute(sql, DAO.RecordsetOptionEnum.dbFailOnError)

                    ' Recounts active entries with the same filter used in lees_data, so lblActief
                    ' matches what a full reload would show.
                    sql = "Select count(1) as aantal from PoomsaeResults where toernooivorm=" & toernooivorm & " and dln='" & Replace(MaincategoryDLN, "'", "''") & "' and ronde=" & Ronde & " and subronde=" & subronde & " and NoParticipation=false"
                    yourRecordset = db_toernooi.OpenRecordset(sql, DAO.RecordsetTypeEnum.dbOpenDynaset)

                    lblActief.Text = yourRecordset("aantal").Value.ToString

                    yourRecordset.Close()


                    CompetitorDetail(idx).CompetitorNotOk = False
                    CompetitorDetail(idx).CompetitorOk = True

                    ' Recomputes the time planning, since the number of active entries has
                    ' changed.
                    tkw_tijdplanning_poomsae.bereken_planning(tkw_tijdplanning_poomsae.TP2)
                Else
                    MsgBox("This competitor/pair/team already completed the round and can not be made inactive anymore", MsgBoxStyle.Information)

                End If

                CloseTournamentDatabase()
            Else
                MsgBox("Error while updating the 'no participation'. Please try again", MsgBoxStyle.Critical)

            End If


        Catch ex As Exception
            ' Any failure closes the database and shows the same message as a failed open.
            CloseTournamentDatabase()
            MsgBox("Error while updating the 'no participation'. Please try again", MsgBoxStyle.Critical)

        End Try
    End Sub

    ''' <summary>
    ''' Marks the clicked entry as not participating by setting NoParticipation to true. There is no
    ''' ranking check here. It then refreshes the active count and icons and recomputes the time
    ''' planning, like the handler above.
    ''' </summary>
    Private Sub imgOk_click(sender As Object, e As EventArgs)
        Dim idx As Integer = sender.Tag

        Dim sql As String = ""
        Dim yourRecordset As DAO.Recordset = Nothing

        Try

            If OpenTournamentdatabase() Then


                sql = "Update poomsaeresults set NoParticipation=true where id=" & CLng(CompetitorDetail(idx).VolgNummer)
                db_toernooi.Execute(sql, DAO.RecordsetOptionEnum.dbFailOnError)

                sql = "Select count(1) as aantal from PoomsaeResults where toernooivorm=" & toernooivorm & " and dln='" & Replace(MaincategoryDLN, "'", "''") & "' and ronde=" & Ronde & " and subronde=" & subronde & " and NoParticipation=false"
                yourRecordset = db_toernooi.OpenRecordset(sql, DAO.RecordsetTypeEnum.dbOpenDynaset)

                lblActief.Text = yourRecordset("aantal").Value.ToString

                yourRecordset.Close()
                ' The database is closed before the panel icons are updated and the planning is
                ' recomputed.
                CloseTournamentDatabase()

                CompetitorDetail(idx).CompetitorNotOk = True
                CompetitorDetail(idx).CompetitorOk = False

                tkw_tijdplanning_poomsae.bereken_planning(tkw_tijdplanning_poomsae.TP2)

            Else
                MsgBox("Error while updating the 'no participation'. Please try again", MsgBoxStyle.Critical)

            End If


        Catch ex As Exception
            CloseTournamentDatabase()
            MsgBox("Error while updating the 'no participation'. Please try again", MsgBoxStyle.Critical)

        End Try
    End Sub

    ''' <summary>
    ''' Stops the polling timer so no reload starts while the form closes, then saves the window
    ''' position. Errors are ignored so that closing always goes ahead.
    ''' </summary>
    Private Sub TKW_Omroep_standard_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        Timer2.Enabled = False
        bewaar_positie(Me)
    End Sub

    ''' <summary>
    ''' The form is shown inside a docking host window (see cmdSetup_Click), so the Parent is cast
    ''' to that host window and its caption is set to the form's title.
    ''' </summary>
    Private Sub TKW_Omroep_Standard_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Dim hw As Telerik.WinControls.UI.Docking.HostWindow = Me.Parent
        hw.Text = Me.Text

        FormLoad = False

        Me.BringToFront()
    End Sub

End Class
