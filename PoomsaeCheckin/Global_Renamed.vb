Imports System.IO.Ports
Imports Telerik.WinControls.UI
''' <summary>
''' These fields are process-wide state that every form reads and writes directly.
''' </summary>
Module Global_Renamed

    Public ds_main As DAO.Recordset
    Public db_main As DAO.Database
    ''' <summary>
    ''' VB array bounds are upper indices, so this holds 51 entries, 0 to 50; the same applies to
    ''' every array below.
    ''' </summary>
    Public categorie_dln(50) As String
    Public Const ICC_USEREX_CLASSES = &H200
    ''' <summary>
    ''' Equals the Windows path limit of 260 characters, a length that can be used to pre-fill the
    ''' string handed to GetTempPath.
    ''' </summary>
    Public Const MAX_PATH = 260
    ''' <summary>
    ''' The ANSI entry point writes into the string passed in, so the caller must pre-fill it to
    ''' nBufferLength characters. The return value is the number of characters written.
    ''' </summary>
    Public Declare Function GetTempPath Lib "kernel32" Alias "GetTempPathA" (ByVal nBufferLength As Integer, ByVal lpBuffer As String) As Integer
    Public Buffer As String
    ''' <summary>
    ''' Created when any member of this module is first touched, so DAO must be available at that
    ''' first access.
    ''' </summary>
    Public DaoDBengine_definst As DAO.DBEngine = New DAO.DBEngine
    Public timeslot As Integer
    Public InitDisplayActive As Boolean
    Public velleman_hardware_attached As Boolean
    Public U2C_hardware_attached As Boolean
    Public DEV_hardware_attached As Boolean
    Public BufferData(10) As String
    Public BufferAvailable(10) As Boolean
    ''' <summary>
    ''' Chooses, in ShowSpecialWindow and CloseSpecialWindow, between a floating dock window and a
    ''' form on another screen.
    ''' </summary>
    Public scoreboard_attached As Boolean
    Public tiende_seconden As Integer
    Public jurytafel_screen As Boolean
    Public tiende_injuryseconden As Integer
    Public tiende_pauzeseconden As Integer
    Public tiende_minuteseconden As Integer
    Public Valrenia_Connected As Integer
    Public Taekoplan_Connected As Integer
    ''' <summary>
    ''' Eight entries, indices 0 to 7.
    ''' </summary>
    Public tabAccScore(7) As Integer
    Public tabPresScore(7) As Integer
    Public tech_score(7) As Double
    Public pres_score(7) As Double
    Public scoring_esm(7) As String
    Public ManualCorrect As Boolean = False
    ''' <summary>
    ''' One shared instance for all forms. lees_data asks it for a flag image from each competitor's
    ''' country abbreviation, taken from landen.afkorting.
    ''' </summary>
    Public FlagsFromResource As TP4Resources.Flags = New TP4Resources.Flags
    Public BatteryLevel(7) As Integer
    Public poomsee(20) As String
    '------------------------------
    Public softwareversie As String = ""
    ''' <summary>
    ''' 501 rows of three columns.
    ''' </summary>
    Public macpair(500, 2) As String
    Public CurrentlyActive As Integer
    Public frmRanking As Form
    Public frmRankingNormal As Form
    Public MatchWinner As Integer
    Public Verenigingsnaamcompleet As String
    Public Deelnemersnaamcompleet As String
    Public VulRondes As Boolean
    Public SetupActive As Boolean


    '---------BLUETOOTH----------
    Public devcount As Integer
    Public SetupCompleted As Boolean = False
    Public WinsockInitialized As Boolean = False
    Public sockets As Integer
    ''' <summary>
    ''' Digits passed to FixNumericOutput when lees_data formats each overall total, average,
    ''' presentation average and technique average. Changing it alters every score shown on the
    ''' court overview.
    ''' </summary>
    Public decimalen As Integer
    Public TournamentType As Integer
    Public SelectedCatgroupData As String
    Public SelectedCatgroupText As String
    ''' <summary>
    ''' lees_data turns this into text, doubles any single quote and compares it with
    ''' ToernooiIndex.categorie, so only matches of the selected category group are listed.
    ''' </summary>
    Public SelectedCatgroup As Integer
    Public Main_toernooivorm As Integer
    Public ConfirmForm1 As Boolean
    Public ConfirmForm2 As Boolean
    Public ScoreConfirm(6) As Boolean
    Public DataArrival As Boolean
    Public ChangedFormsInRound As Integer
    Public TechScore As Double
    Public PresScore As Double
    Public TechScoreFree As Double
    Public PresScoreFree As Double
    Public MajorDeduction As String
    Public RestartDeduction As String
    Public CallerModule As String
    ''' <summary>
    ''' lees_data reads the Speeldatum key of the Algemeen section from this, with today's date as
    ''' the fallback. inifile1 below is a separate instance of the same type.
    ''' </summary>
    Public Inifile As New AMS.Profile.Xml
    Public inifile1 As New AMS.Profile.Xml
    Public Ptag(7) As String
    Public WaitForOk(7) As Boolean
    Public License_softwarename As String = ""
    Public License_federation As String = ""
    Public License_version As String = ""
    Public License_emailaddress As String = ""
    ''' <summary>
    ''' A 5 x 5 grid, indices 0 to 4 in both dimensions.
    ''' </summary>
    Public corner(4, 4) As Boolean
    Public JuryTafel As Boolean
    ''' <summary>
    ''' lees_data opens recordsets on this only after OpenTournamentdatabase returns True. It calls
    ''' CloseTournamentDatabase at the end of each refresh and in its error handler.
    ''' </summary>
    Public db_toernooi As DAO.Database
    Public ds_toernooi As DAO.Recordset
    Public ds_toernooiindex As DAO.Recordset
    Public ds_foto_deelnemers As DAO.Recordset
    Public db_scoreboard As DAO.Database
    Public ds_landen As DAO.Recordset

    Public rondes As Integer
    Public rondenummer As Integer
    '----------------------------
    Public imgland1 As Integer
    Public imgland2 As Integer
    Public afkorting As Boolean


    Public hardware_test As Boolean

    Public LanguageSelector As Boolean
    Public roodscore As String
    Public blauwscore As String
    Public seconden As Integer
    Public blessure As Integer
    Public pauze As Integer

    Public taal As Integer

    Public ThreadAbort As Boolean = False
    Public loopvorm As Integer
    Public NDIThreadAbort As Boolean = False
    Public NDIThread As Threading.Thread
    Public IsOpgestart As Boolean
    Public LocalIPAddress As String = ""
    Public injuryseconden As Integer
    Public injurysecondentimer As Integer
    Public minutesecondentimer As Integer
    Public AndroidNaam As String
    Public Androidindexcount As Integer
    Public Androidindex As Integer
    Public AndroidTeam As String
    Public AndroidVlagcode As String

    Public pauzeseconden As Integer
    Public minuteseconden As Integer
    Public offset_seconden As Integer
    Public tijd_loopt As Boolean
    Public injury_tijd_loopt As Boolean
    Public pauze_tijd_loopt As Boolean
    Public aantal_monitoren As Integer
    Public resultaat As Integer
    Public chong As String
    Public hong As String
    ''' <summary>
    ''' Overwritten from the ini file on every lees_data refresh that opens the tournament database,
    ''' so a value set elsewhere lasts only until the next refresh of the court overview.
    ''' </summary>
    Public speeldatum As Date
    Public Firststart As Boolean
    Public hDevice As Integer
    Public no2points As Boolean
    Public partij_deelnemer1 As String
    Public partij_deelnemer2 As String
    Public partij_land1 As String
    Public partij_land2 As String
    Public partij_afkorting1 As String
    Public partij_afkorting2 As String
    Public partij_team1 As String
    Public partij_team2 As String
    Public partij_vlag1 As String
    Public partij_vlag2 As String
    Public partij_nummer As String
    Public partij_categorie As String
    Public partij_ronde As String
    Public jurypartijnummer As Integer
    ''' <summary>
    ''' Set to False by CloseHostWindow and CloseSpecialWindow before they close any window.
    ''' </summary>
    Public DockWindowClosingFinished As Boolean
    ''' <summary>
    ''' lees_data does not read this field. It picks between presentation and technique averages
    ''' from each row's own toernooivorm column, with 4 to 6 one way round and 7 to 9 the other.
    ''' </summary>
    Public toernooivorm As Integer
    Public languagepack As String
    Public maincategory As String
    Public MaincategoryDLN As String
    Public pouledln As String
    Public SocketOffset As Integer
    Public VormenRonde1 As Integer
    Public VormenRonde2 As Integer
    Public VormenRonde3 As Integer
    Public VormenExtra As Integer
    Public VormenRondeExtra As Integer
    Public wclClient0_connected As Integer
    Public wclClient1_connected As Integer
    Public wclClient2_connected As Integer
    Public wclClient3_connected As Integer
    Public wclClient4_connected As Integer
    Public wclClient5_connected As Integer
    Public wclClient6_connected As Integer
    Public Radios As wcl.wclBluetoothRadiosX
    Public Radio As wcl.wclBluetoothRadioX
    Public devices As wcl.wclBluetoothDevicesX
    Public device As wcl.wclBluetoothDeviceX
    Public veld As Integer
    Public PreviousPage As RadPageView
    Public jurypartijveld As Integer
    Public hoogstewinnaar As Boolean
    ''' <summary>
    ''' Taken from the rondenummer of the schemadata row that lees_data finds with the match's Ronde
    ''' column, so it equals that match's round number.
    ''' </summary>
    Public Ronde As Integer
    Public subronde As Integer
    ''' <summary>
    ''' Holds text such as "Round of 8". lees_data doubles the aantal_partijen of the round's
    ''' schemadata row, so a round with 4 matches gives 8, and the same text goes on the match
    ''' panel.
    ''' </summary>
    Public mainRondenaam As String

    Public paired As Boolean
    Public DoorActie As Boolean
    Public DoorCancel As Boolean
    Public AantalVelden As Integer
    Public TabletConnected(7) As Boolean
    Public SerialPortServiceClass_UUID As String
    Public DialupNetworkingServiceClass_UUID As String
    Public toernooiid As Integer
    Public toernooidatabase As String
    Public tkw_data_dir As String
    Public GP As String
    Public autostop As Integer
    Public goldenpoint As Boolean
    Public lt1 As String
    Public endfight As Boolean
    Public judge3 As Integer
    Public adidas_active As Boolean
    Public tablet_active As Boolean
    Public adidas As Boolean
    Public Tablet As Boolean
    Public jurytafel_loaded As Boolean
    Public freetype As Integer
    Public wedstrijddatum As Date
    Public OrigVeldWinsock As Integer = 0
    Public decimal_sep As String
    ''' <summary>
    ''' Declared As Object, so calls on it are bound at run time, and a wrong member name fails only
    ''' when that line runs.
    ''' </summary>
    Public locale1 As Object
    Public twocorners As Integer
    Public threecorners As Integer
    Public fourcorners As Integer
    Public main_categorie As Integer
    Public readcommconfig As Boolean
    Public randomdraw As Integer
    Public start As Boolean
    Public hoekscheidsrechters As Integer
    Public haalscore As Integer
    Public special_blue As Boolean
    Public special_red As Boolean
    ''' <summary>
    ''' Court shown when TKW_Omroep_elimination loads. It becomes actieve_veld, which the query
    ''' compares with speelveld, and with this default the label reads "Court 1".
    ''' </summary>
    Public defaultveld As Integer = 1
    Public Versie As String
    Public Splitindicator(100) As String
    Public SplitAanduiding As String = ""
    Public StartTimer(4) As Double
    Public mon2_width As Integer
    Public mon2_height As Integer
    Public first_cornerpress(4) As Integer
    Public cornerpress(4) As Integer
    ''' <summary>
    ''' Same 5 x 5 shape as corner, indices 0 to 4 in both dimensions. last_push below has the same
    ''' shape.
    ''' </summary>
    Public last_press(4, 4) As Boolean
    Public last_push(4, 4) As Boolean
    Public evaluatie As Boolean
End Module
