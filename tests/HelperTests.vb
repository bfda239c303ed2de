Imports System.Drawing.Imaging
Imports Poomsae_Checkin
Imports Telerik.WinControls.UI.Docking

Public Class HelperTests

    Private Shared ReadOnly Property Dock As RadDock
        Get
            Return Poomsae_Checkin.My.MyProject.Forms.TKW_Main.RadDock1
        End Get
    End Property

    Private Shared Function Saved(name As String) As String()
        Return {"Left", "Top", "Width", "Height"}.Select(Function(k) CStr(Inifile.GetValue(name, k, ""))).ToArray()
    End Function

    ' A hosted window floats at its saved place and size and opens no second copy; closing
    ' it (by its window or by the form itself) saves its place and size and closes its dock
    ' window only, and it reopens at the saved place.
    <Fact>
    Public Sub HostedWindowFloatsAtItsSavedPlaceAndSavesItOnClosing()
        Ui.Run(Sub()
                   OpenMain()
                   Inifile.SetValue("TKW_license", "Left", 150)
                   Inifile.SetValue("TKW_license", "Top", 120)
                   Inifile.SetValue("TKW_license", "Width", 420)
                   Inifile.SetValue("TKW_license", "Height", 330)
                   Dim l = Poomsae_Checkin.My.MyProject.Forms.TKW_license
                   Assert.True(ShowHostWindow(l))
                   Dim window = CType(l.TopLevelControl, Form)
                   Assert.Equal(New Rectangle(150, 120, 420, 330), window.Bounds)
                   Assert.False(ShowHostWindow(l))
                   Assert.Equal({"TKW_Setup1", "TKW_license"}, MainTests.Hosted())
                   window.Bounds = New Rectangle(200, 90, 440, 350)
                   window.Close()
                   Pump(100)
                   Assert.True(l.IsDisposed)
                   Assert.Equal({"TKW_Setup1"}, MainTests.Hosted())
                   Assert.Equal({"200", "90", "440", "350"}, Saved("TKW_license"))
                   l = Poomsae_Checkin.My.MyProject.Forms.TKW_license
                   ShowHostWindow(l)
                   window = CType(l.TopLevelControl, Form)
                   Assert.Equal(New Rectangle(200, 90, 440, 350), window.Bounds)
                   window.Location = New Point(60, 70)
                   l.Close()
                   Pump(100)
                   Assert.True(window.IsDisposed)
                   Assert.Equal({"TKW_Setup1"}, MainTests.Hosted())
                   Assert.Equal({"60", "70", "440", "350"}, Saved("TKW_license"))
               End Sub)
    End Sub

    ' Without a scoreboard a special window floats in the dock and CloseSpecialWindow closes
    ' its dock window; with one it shows transparent on the second (here the only) screen, and is
    ' closed with its place saved. No second copy either way.
    <Fact>
    Public Sub SpecialWindowFloatsOrGoesToTheScoreboardScreen()
        Ui.Run(Sub()
                   OpenMain()
                   Dim board As New Form With {.Name = "Scoreboard", .Text = "Scoreboard"}
                   scoreboard_attached = False
                   Assert.True(ShowSpecialWindow(board))
                   Assert.False(ShowSpecialWindow(board))
                   Assert.Equal({"TKW_Setup1", "Scoreboard"}, MainTests.Hosted())
                   Assert.True(CloseSpecialWindow(board))
                   Pump(100)
                   Assert.True(board.IsDisposed)
                   Assert.Equal({"TKW_Setup1"}, MainTests.Hosted())
                   scoreboard_attached = True
                   board = New Form With {.Name = "Scoreboard", .Text = "Scoreboard", .Location = New Point(70, 50), .Size = New Size(300, 200)}
                   Assert.True(ShowSpecialWindow(board))
                   Assert.False(ShowSpecialWindow(board))
                   Assert.True(board.TopLevel And board.Visible And board.Opacity = 0)
                   Assert.Equal(Screen.AllScreens(Math.Min(1, Screen.AllScreens.Length - 1)).Bounds.Location, board.Location)
                   Assert.Equal({"TKW_Setup1"}, MainTests.Hosted())
                   board.Location = New Point(40, 30)
                   CloseSpecialWindow(board)
                   scoreboard_attached = False
                   Assert.True(board.IsDisposed)
                   Assert.Equal({"40", "30", "300", "200"}, Saved("Scoreboard"))
               End Sub)
    End Sub

    ' ResizeFloatWindow stretches the hosted form to its window; any other sender throws.
    <Fact>
    Public Sub ResizeFloatWindowStretchesTheHostedForm()
        Ui.Run(Sub()
                   OpenMain()
                   Dim f As New Form With {.Name = "Extra", .Text = "Extra"}
                   ShowHostWindow(f)
                   Dim h = Dock.DockWindows.Last()
                   f.Dock = DockStyle.None
                   f.Size = New Size(50, 40)
                   Assert.True(ResizeFloatWindow(h, EventArgs.Empty))
                   Assert.Equal(h.Size, f.Size)
                   Assert.Throws(Of InvalidCastException)(Sub() ResizeFloatWindow(f, EventArgs.Empty))
               End Sub)
    End Sub

    ' FormResizer scales the named controls it recorded, those inside a panel too, and their
    ' fonts, to the new size; nothing before it has recorded, nor unnamed controls.
    <Fact>
    Public Sub FormResizerScalesRecordedControlsAndFonts()
        Using f As New Form With {.Size = New Size(800, 600)}
            Dim b As New Button With {.Name = "b", .Bounds = New Rectangle(100, 20, 80, 30), .Font = New Font(FontFamily.GenericSansSerif, 8)}
            Dim p As New Panel With {.Name = "p", .Bounds = New Rectangle(0, 100, 400, 100)}
            Dim inner As New Label With {.Name = "inner", .Bounds = New Rectangle(10, 10, 50, 20)}
            Dim unnamed As New Label With {.Bounds = New Rectangle(10, 300, 50, 20)}
            p.Controls.Add(inner)
            f.Controls.AddRange({b, p, unnamed})
            Dim rs As New FormResizer
            rs.ResizeAllControls(f, 1200, 600)
            Assert.Equal(New Rectangle(100, 20, 80, 30), b.Bounds)
            rs.FindAllControls(f)
            rs.ResizeAllControls(f, 1200, 600)
            Assert.Equal({New Rectangle(150, 20, 120, 30), New Rectangle(0, 100, 600, 100), New Rectangle(15, 10, 75, 20), New Rectangle(10, 300, 50, 20)},
                         {b.Bounds, p.Bounds, inner.Bounds, unnamed.Bounds})
            Assert.Equal(10, b.Font.Size)
        End Using
    End Sub

    ' ReadImageInfo reads type, size and depth of PNG (by colour type), GIF, BMP and JPEG
    ' files, and 0 x 0 for what it can't read.
    <Fact>
    Public Sub ReadImageInfoReadsEachImageType()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "img-" & Guid.NewGuid().ToString("N"))).FullName
        Dim info = Function(name As String, write As Action(Of String))
                       Dim file = Path.Combine(folder, name)
                       write(file)
                       Dim size = ReadImageInfo(file)
                       Return $"{m_ImageType} {size.Width}x{size.Height} {m_Depth}"
                   End Function
        Dim png As Byte() = {&H89, &H50, &H4E, &H47, 13, 10, 26, 10, 0, 0, 0, 13, &H49, &H48, &H44, &H52, 0, 0, 3, &H20, 0, 0, 2, &H58, 8, 2}
        Assert.Equal("itPNG 800x600 24", info("rgb.png", Sub(f) File.WriteAllBytes(f, png)))
        png(25) = 3
        Assert.Equal("itPNG 800x600 8", info("palette.png", Sub(f) File.WriteAllBytes(f, png)))
        png(25) = 5
        Assert.Equal("itUNKNOWN 0x0 0", info("bad.png", Sub(f) File.WriteAllBytes(f, png)))
        Assert.Equal("itGIF 320x240 8", info("a.gif", Sub(f) File.WriteAllBytes(f, {&H47, &H49, &H46, &H38, &H39, &H61, &H40, 1, &HF0, 0, &HF7})))
        Assert.Equal("itBMP 7x5 24", info("a.bmp", Sub(f) Call New Bitmap(7, 5, PixelFormat.Format24bppRgb).Save(f, ImageFormat.Bmp)))
        Assert.Equal("itJPEG 33x17 24", info("a.jpg", Sub(f) Call New Bitmap(33, 17).Save(f, ImageFormat.Jpeg)))
        ' A segment is skipped by its length, so a frame marker inside it is not taken.
        Dim jpeg As Byte() = {&HFF, &HD8, &HFF, &HE0, 0, 6, &HFF, &HC0, 0, 0, &HFF, &HC0, 0, 17, 8, 0, 17, 0, 33, 3}
        Assert.Equal("itJPEG 33x17 24", info("b.jpg", Sub(f) File.WriteAllBytes(f, jpeg)))
        Assert.Equal("itUNKNOWN 0x0 0", info("a.txt", Sub(f) File.WriteAllText(f, "no image")))
        Directory.Delete(folder, True)
    End Sub

    ' GetExceptionInfo gives the type, the HRESULT in hex, the message, the stack and a line
    ' per stack frame with a file.
    <Fact>
    Public Sub GetExceptionInfoFormatsAnException()
        Try
            Throw New InvalidOperationException("Court not found")
        Catch ex As Exception
            Dim info = GetExceptionInfo(ex)
            Assert.StartsWith("System.InvalidOperationException(0x80131509): Court not found" & Environment.NewLine & ex.StackTrace & Environment.NewLine, info)
            ' File lines need the runtime's line info (mono --debug).
            Dim lines = New StackTrace(ex, True).GetFrame(0).GetFileLineNumber() > 0
            Assert.Equal(lines, Text.RegularExpressions.Regex.IsMatch(info, "Line:\d+ Filename: HelperTests.vb" & Environment.NewLine & "$"))
        End Try
    End Sub

End Class
