Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Docking
Module modHostWindow

    ''' <summary>
    ''' Returns False without opening a second copy when the form is already open, and True once it
    ''' has been floated at its saved position and size.
    ''' </summary>
    Public Function ShowHostWindow(ByVal frm As Form) As Boolean
        ' In order to embed a form in the RadDock form we will create instance of the HostWindow wrapper

        If IsOpenForm(frm) Then
            Exit Function

        End If

        ' We will now create an instance of the HostWindow wrapper that can host a form
        Dim hostwindow As New HostWindow(frm)
        hostwindow.DefaultFloatingSize = lees_size(frm)
        ' Float the newly created host window
        TKW_Main.RadDock1.FloatWindow(hostwindow, New Rectangle(lees_positie(frm), lees_size(frm)))
        hostwindow.Visible = True
        Return True

    End Function

    Function CloseHostWindow(ByVal Frm As Form) As Boolean
        Dim Myindex As Integer = 0
        CloseHostWindow = True
        DockWindowClosingFinished = False
        Try
            'check if form is in list, close it and remove it
            If Not IsNothing(Frm.Name) Then
                ' Walk backwards so that closing a window that drops out of DockWindows does not
                ' shift the indices still to visit.
                For Myindex = TKW_Main.RadDock1.DockWindows.Count - 1 To 0 Step -1
                    ' The floating dock window hosting Frm is closed, and one that hosts nothing
                    ' any more (a form's Disposed handler comes here once the form has left its
                    ' window).
                    If (TKW_Main.RadDock1.DockWindows(Myindex).Controls.Count = 0 OrElse TKW_Main.RadDock1.DockWindows(Myindex).Controls.Contains(Frm)) And TKW_Main.RadDock1.DockWindows(Myindex).DockState = DockState.Floating Then
                        TKW_Main.RadDock1.DockWindows(Myindex).Close()
                    End If
                Next
                TKW_Main.RadDock1.Invalidate()
            End If
            CloseHostWindow = True
        Catch ex As Exception
            CloseHostWindow = False
        End Try

    End Function
    ''' <summary>
    ''' Without a scoreboard the form floats in the dock. With one, it is shown directly on the
    ''' screen at index 1 of AllScreens, or on the only screen. Returns False only when the form is
    ''' already open; errors are shown and still return True.
    ''' </summary>
    Public Function ShowSpecialWindow(ByVal frm As Form) As Boolean
        If IsOpenForm(frm) Then
            Exit Function
        Else

            Try
                If scoreboard_attached = False Then

                    ' We will now create an instance of the HostWindow wrapper that can host a form
                    Dim hostwindow As New HostWindow(frm)
                    hostwindow.DefaultFloatingSize = lees_size(frm)

                    ' Float the newly created host window
                    TKW_Main.RadDock1.FloatWindow(hostwindow, New Rectangle(lees_positie(frm), lees_size(frm)))
                    hostwindow.Visible = True

                Else
                    Dim scherm As Screen
                    If System.Windows.Forms.Screen.AllScreens.Count > 1 Then
                        scherm = Screen.AllScreens(1)
                    Else
                        scherm = Screen.AllScreens(0)

                    End If

                    ' The form is shown fully transparent at the top-left corner of the chosen
                    ' screen.
                    frm.Opacity = 0
                    frm.StartPosition = FormStartPosition.Manual
                    frm.Location = scherm.Bounds.Location
                    frm.Show()
                End If
            Catch ex As System.Exception
                MsgBox(ex.GetBaseException.ToString)
            End Try
            Return True
        End If
    End Function
    Public Function ResizeFloatWindow(ByVal sender As Object, ByVal e As System.EventArgs) As Boolean
        ' The cast is outside the Try, so a sender that is not a HostWindow throws to the caller.
        Dim H As HostWindow = CType(sender, HostWindow)
        Try

            ' Stretches the hosted form to the window size; a window with no child control fails
            ' silently.
            H.Controls(0).Size = H.Size
            H.Controls(0).Invalidate()
        Catch ex As Exception

        End Try
        Return True
    End Function
    ''' <summary>
    ''' Without a scoreboard only the first floating dock window whose first child has Frm's name is
    ''' closed. With a scoreboard the form is closed directly, and that branch never sets the return
    ''' value, so it returns False.
    ''' </summary>
    Function CloseSpecialWindow(ByVal Frm As Form) As Boolean
        Dim Myindex As Integer = 0
        DockWindowClosingFinished = False
        If scoreboard_attached = False Then
            Try
                'check if form is in list, close it and remove it
                If Not IsNothing(Frm.Name) Then
                    For Myindex = TKW_Main.RadDock1.DockWindows.Count - 1 To 0 Step -1
                        ' A dock window with no child control throws here, and the function
                        ' returns False.
                        If TKW_Main.RadDock1.DockWindows(Myindex).Controls(0).Name = Frm.Name And TKW_Main.RadDock1.DockWindows(Myindex).DockState = DockState.Floating Then
                            TKW_Main.RadDock1.DockWindows(Myindex).Close()
                            Exit For
                        End If
                    Next
                    TKW_Main.RadDock1.Invalidate()
                End If
                CloseSpecialWindow = True
            Catch ex As Exception
                CloseSpecialWindow = False
            End Try
        Else
            ' The position is saved before Close, because a form shown with Show is disposed on
            ' close.
            bewaar_positie(Frm)
            Frm.Close()
        End If
    End Function


End Module

'''
''' ImageInfo functions used by eInfoToolTip.
'''
Module ImageInfo
    Public Enum eImageType
        itUNKNOWN
        itGIF
        itJPEG
        itPNG
        itBMP
    End Enum

    ''' <summary>
    ''' The buffer has BUFFERSIZE + 1 = 65536 bytes. A JPEG frame header beyond that is not found
    ''' and the size comes back as 0 x 0.
    ''' </summary>
    Public Const BUFFERSIZE As Integer = 65536 - 1

    ''' <summary>
    ''' Results of the last ReadImageInfo call; every call overwrites them.
    ''' </summary>
    Public m_width As Integer
    Public m_height As Integer
    Public m_width1 As Integer
    Public m_height1 As Integer
    Public m_width2 As Integer
    Public m_height2 As Integer
    Public m_width3 As Integer
    Public m_height3 As Integer
    Public m_Depth As Byte
    Public m_ImageType As eImageType

    ''' <summary>
    ''' Returns the pixel size, or 0 x 0 when the type is unknown or no JPEG frame header is found.
    ''' </summary>
    Public Function ReadImageInfo(ByRef sFileName As String) As System.Drawing.Size
        Dim achBuf(BUFFERSIZE) As Byte
        Dim i As Integer             '// file index

        m_width = 0
        m_height = 0
        m_Depth = 0
        m_ImageType = eImageType.itUNKNOWN

        '//------------------
        '// Read in the file.
        '//------------------
        ' A file shorter than the buffer leaves the rest 0 (Mono's FileGet throws on it instead).
        Using file As IO.FileStream = IO.File.OpenRead(sFileName)
            file.Read(achBuf, 0, achBuf.Length)
        End Using

        '//-----------------------------
        '// Test for each of the image types
        '//-----------------------------
        If (achBuf(0) = 137) And (achBuf(1) = 80) And (achBuf(2) = 78) Then ' png
            m_ImageType = eImageType.itPNG
            ' Byte 25 is the PNG colour type and byte 24 the bits per channel. RGB counts 3
            ' channels, grey with alpha 2, RGBA 4, and palette images are fixed at 8.
            Select Case achBuf(25)
                Case 0
                    m_Depth = achBuf(24)
                Case 2
                    m_Depth = CByte(achBuf(24) * 3)
                Case 3
                    m_Depth = 8
                Case 4
                    m_Depth = CByte(achBuf(24) * 2)
                Case 6
                    m_Depth = CByte(achBuf(24) * 4)
                Case Else
                    m_ImageType = eImageType.itUNKNOWN
            End Select

            If m_ImageType <> eImageType.itUNKNOWN Then
                ' Only the low two bytes of the big-endian 32-bit field are used. Width 800 is
                ' bytes 18 = 3 and 19 = 32, giving 32 + 3 * 256 = 800.
                m_width = Mult(achBuf(19), achBuf(18))
                m_height = Mult(achBuf(23), achBuf(22))
            End If

        End If
        ' The type tests are separate Ifs, so a later match overwrites an earlier one.
        If (achBuf(0) = &H47) And (achBuf(1) = &H49) And (achBuf(2) = &H46) Then ' gif
            m_ImageType = eImageType.itGIF
            m_width = Mult(achBuf(6), achBuf(7))
            m_height = Mult(achBuf(8), achBuf(9))
            ' The low three bits of the packed byte plus one give the bits per colour: packed 247
            ' gives 7 + 1 = 8.
            m_Depth = CByte((achBuf(10) And &H7) + 1)
        End If
        If (achBuf(0) = &H42) And (achBuf(1) = &H4D) Then
            m_ImageType = eImageType.itBMP
            ' Little-endian, low two bytes of the 32-bit width and height; byte 28 is the bit
            ' count.
            m_width = Mult(achBuf(18), achBuf(19))
            m_height = Mult(achBuf(22), achBuf(23))
            m_Depth = achBuf(28)
        End If

        ' Any file not recognised above is scanned as a JPEG.
        If m_ImageType = eImageType.itUNKNOWN Then ' JPG
            'find Start of Frame marker
            Do
                ' The bound keeps the reads at i + 8 and below inside the buffer. If no start
                ' marker is found, i stops near the end and the check after the next step returns
                ' 0 x 0.
                If ((achBuf(i) = &HFF) And (achBuf(i + 1) = &HD8) And (achBuf(i + 2) = &HFF)) Or i >= BUFFERSIZE - 10 Then Exit Do 'search header.
                i = i + 1
            Loop
            i = i + 2
            If Not (i < BUFFERSIZE - 10) Then Exit Function
            Do
                'loop until 0xFF11111110
                Do
                    ' Repeated 255 bytes are padding, so the marker is the first byte after the
                    ' last 255.
                    If (achBuf(i) = &HFF) And Not (achBuf(i + 1) = &HFF) Then Exit Do
                    i = i + 1
                    If Not (i < BUFFERSIZE - 10) Then Exit Function
                Loop

                i = i + 1
                Select Case achBuf(i) 'looking for SOF marker
                    ' C4, C8 and CC are left out because those markers are not frames.
                    Case &HC0, &HC1, &HC2, &HC3, &HC5, &HC6, &HC7, &HC9, &HCA, &HCB, &HCD, &HCE, &HCF 'find start of frame!
                        Exit Do

                    Case Else
                        ' Skips the segment by its big-endian length, which counts the two length
                        ' bytes, landing on the segment's last byte.
                        i = i + Mult(achBuf(i + 2), achBuf(i + 1)) ' search for another
                End Select
                If Not (i < BUFFERSIZE - 10) Then Exit Function
            Loop

            m_ImageType = eImageType.itJPEG
            ' A frame header stores height before width, and byte i + 8 is the component count: 3
            ' components give a depth of 24.
            m_height = Mult(achBuf(i + 5), achBuf(i + 4))
            m_width = Mult(achBuf(i + 7), achBuf(i + 6))
            m_Depth = CByte(achBuf(i + 8) * 8)

        End If
        ReadImageInfo = New System.Drawing.Size(m_width, m_height)
    End Function

    Private Function Mult(ByRef lsb As Byte, ByRef msb As Byte) As Integer
        ' Byte times an Integer literal is computed as Integer, so the result stays within 0 to
        ' 65535 without overflow.
        Mult = lsb + msb * 256
    End Function


End Module
