''' <summary>
''' Shared helpers of the forms: window places in the settings file, the central and tournament
''' databases, popups, photos and number output.
''' </summary>
Module functions

    ''' <summary>
    ''' A hosted form is measured by the floating window around it, so the saved place and size are
    ''' those of the window the user sees.
    ''' </summary>
    Private Function Venster(ByVal frm As Form) As Control
        If IsNothing(frm.TopLevelControl) Then Return frm
        Return frm.TopLevelControl
    End Function

    ''' <summary>
    ''' Puts the form at the place saved under its name and returns that place; without a saved
    ''' place the form keeps its own.
    ''' </summary>
    Public Function lees_positie(ByVal frm As Form) As Point
        lees_positie = New Point(Inifile.GetValue(frm.Name, "Left", frm.Left), Inifile.GetValue(frm.Name, "Top", frm.Top))
        frm.Location = lees_positie
    End Function

    Public Function lees_size(ByVal frm As Form) As Size
        Return New Size(Inifile.GetValue(frm.Name, "Width", frm.Width), Inifile.GetValue(frm.Name, "Height", frm.Height))
    End Function

    Public Sub bewaar_positie(ByVal frm As Form)
        Dim w As Control = Venster(frm)
        Inifile.SetValue(frm.Name, "Left", w.Left)
        Inifile.SetValue(frm.Name, "Top", w.Top)
        Inifile.SetValue(frm.Name, "Width", w.Width)
        Inifile.SetValue(frm.Name, "Height", w.Height)
    End Sub

    Public Function IsOpenForm(ByVal frm As Form) As Boolean
        For Each f As Form In Application.OpenForms
            If f.Name = frm.Name Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Opens tkw2002.mdb in the data directory, with ds_main on the tournament list.
    ''' </summary>
    Public Sub OpenCentraldatabase()
        db_main = DaoDBengine_definst.OpenDatabase(tkw_data_dir & "tkw2002.mdb")
        ds_main = db_main.OpenRecordset("toernooien", DAO.RecordsetTypeEnum.dbOpenDynaset)
    End Sub

    ''' <summary>
    ''' Finds the chosen tournament's database in the central list and opens it, with ds_toernooi
    ''' on its toernooiTKW record. Returns False when the tournament or its database is missing.
    ''' </summary>
    Public Function OpenTournamentdatabase() As Boolean
        Dim db As DAO.Database = Nothing
        Dim rs As DAO.Recordset = Nothing
        Try
            db = DaoDBengine_definst.OpenDatabase(tkw_data_dir & "tkw2002.mdb")
            rs = db.OpenRecordset("toernooien", DAO.RecordsetTypeEnum.dbOpenTable)
            rs.Index = "toernooiid"
            rs.Seek("=", toernooiid)
            If rs.NoMatch Then Return False
            toernooidatabase = tkw_data_dir & rs.Fields("databasenaam").Value
            If Not System.IO.File.Exists(toernooidatabase) Then Return False
            db_toernooi = DaoDBengine_definst.OpenDatabase(toernooidatabase)
            ds_toernooi = db_toernooi.OpenRecordset("toernooiTKW", DAO.RecordsetTypeEnum.dbOpenDynaset)
            Return Not ds_toernooi.EOF
        Catch ex As Exception
            Return False
        Finally
            sluit(rs)
            If Not IsNothing(db) Then db.Close()
        End Try
    End Function

    Public Sub CloseTournamentDatabase()
        sluit(ds_toernooi)
        Try
            db_toernooi.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes a recordset that may already be closed or never opened.
    ''' </summary>
    Public Sub sluit(ByVal rs As DAO.Recordset)
        Try
            rs.Close()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub SetPopup(ByVal tekst As String)
        TKW_Main.RadDesktopAlert1.ContentText = tekst
        TKW_Main.RadDesktopAlert1.Show()
    End Sub

    ''' <summary>
    ''' Writes the picture in the field to the file, making its folder; False when there is no
    ''' picture or it can't be written.
    ''' </summary>
    Public Function CreateFileFromPicture(ByVal veld As DAO.Field, ByVal bestand As String) As Boolean
        Try
            If IsDBNull(veld.Value) Then Return False
            System.IO.Directory.CreateDirectory(Left(bestand, InStrRev(bestand, "\")))
            System.IO.File.WriteAllBytes(bestand, veld.Value)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function FixNumericOutput(ByVal waarde As Object, ByVal decimalen As Integer) As String
        Return Format(CDbl(waarde), "0" & IIf(decimalen > 0, "." & New String("0"c, decimalen), ""))
    End Function

    ''' <summary>
    ''' The fight number of a speeltijd: the part after its two-digit court prefix, so "02A07"
    ''' gives "A07".
    ''' </summary>
    Public Function partijcode(ByVal speeltijd As String) As String
        Return Mid(speeltijd, 3)
    End Function

End Module
