Imports System.Collections.Concurrent
Imports System.Threading
Imports Mono.Data.Sqlite

''' <summary>
''' Runs test bodies on one long-lived UI thread, so that the program's default form instances
''' (kept per thread) and Windows Forms state are the same for every test, as in the program.
''' </summary>
Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread

    Public Sub Run(body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      For Each a In work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         Pump(50)
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Lets the message loop run for the given time.</summary>
    Public Sub Pump(ms As Integer)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While DateTime.Now < until
    End Sub

    ''' <summary>
    ''' Answers every message box that comes up while the body runs with the given button, and
    ''' returns their texts. A message box under Xvfb is a form in Application.OpenForms.
    ''' </summary>
    Public Function AnswerMessageBoxes(answer As DialogResult, body As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                       f.DialogResult = answer
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            body()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return texts
    End Function
End Module

''' <summary>
''' A data directory made from the schema files that ship with the program, and rows put into it.
''' </summary>
Public Class DataDir
    Public Shared ReadOnly SchemaDir As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../PoomsaeCheckin/schema"))
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "poomsae-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Exec("tkw2002.mdb", File.ReadAllText(Path.Combine(SchemaDir, "tkw2002.sql")))
    End Sub

    ''' <summary>Makes a tournament database and lists it in the central database.</summary>
    Public Sub AddTournament(id As Integer, naam As String, start As Date, finale As Date, ParamArray flags As String())
        Dim bestand = "toernooi" & id & ".mdb"
        Exec(bestand, File.ReadAllText(Path.Combine(SchemaDir, "toernooi.sql")))
        Exec("tkw2002.mdb", "insert into toernooien (toernooiid, naam, start, finale, databasenaam) values (?, ?, ?, ?, ?)", id, naam, start, finale, bestand)
        For Each flag In flags
            Exec("tkw2002.mdb", "update toernooien set " & flag & " = 1 where toernooiid = ?", id)
        Next
    End Sub

    ''' <summary>Runs SQL with its values as parameters on a database file of the folder.</summary>
    Public Sub Exec(file As String, sql As String, ParamArray values As Object())
        RunSql(file, sql, values, Function(cmd) cmd.ExecuteNonQuery())
    End Sub

    ''' <summary>The first column of the first row of a query.</summary>
    Public Function Scalar(file As String, sql As String, ParamArray values As Object()) As Object
        Return RunSql(file, sql, values, Function(cmd) cmd.ExecuteScalar())
    End Function

    Private Function RunSql(file As String, sql As String, values As Object(), execute As Func(Of SqliteCommand, Object)) As Object
        Using c As New SqliteConnection("Data Source=" & Path.Combine(Folder, file))
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = sql
                For Each v In values
                    cmd.Parameters.Add(New SqliteParameter() With {.Value = v})
                Next
                Return execute(cmd)
            End Using
        End Using
    End Function
End Class

''' <summary>
''' Drives the program as its user does: the main window behind the licence check, then Setup.
''' </summary>
Public Module Program
    ''' <summary>
    ''' Closes what an earlier test left open, removes the settings file and opens TKW_Main as
    ''' ValidateLicense does behind a valid licence.
    ''' </summary>
    Public Sub OpenMain()
        For Each f In Application.OpenForms.Cast(Of Form).Reverse().ToList()
            f.Close()
        Next
        Pump(100)
        File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PoomsaeCheckin.xml"))
        Poomsae_Checkin.Firststart = True
        Main.Show()
        Pump(300)
    End Sub

    Friend ReadOnly Property Main As Poomsae_Checkin.TKW_Main
        Get
            Return Poomsae_Checkin.My.MyProject.Forms.TKW_Main
        End Get
    End Property

    Public ReadOnly Property Setup As Poomsae_Checkin.TKW_Setup1
        Get
            Return Poomsae_Checkin.My.MyProject.Forms.TKW_Setup1
        End Get
    End Property

    ''' <summary>Types the data directory into Setup and clicks Apply.</summary>
    Public Sub ApplyDataDir(folder As String)
        Setup.txtDatadir.Value = folder
        Setup.cmdToepassen.PerformClick()
        Pump(100)
    End Sub

    ''' <summary>
    ''' Opens the main window, applies the data directory, chooses the tournament and the category
    ''' group and clicks Settings Ok.
    ''' </summary>
    Public Sub SetupOk(folder As String, toernooiid As Integer, Optional catgroupIndex As Integer = 0)
        OpenMain()
        ApplyDataDir(folder)
        With Setup.cmbToernooi
            .SelectedIndex = .Items.IndexOf(.Items.Cast(Of Telerik.WinControls.UI.RadListDataItem).First(Function(i) i.Value = toernooiid))
        End With
        Setup.cmbCategorygroup.SelectedIndex = catgroupIndex
        Setup.cmdSetup.PerformClick()
        Pump(300)
    End Sub
End Module
