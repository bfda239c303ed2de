''' <summary>
''' Records each named control's position, size and font size, then rescales every control from
''' those stored values when the form size changes. FindAllControls must run first: it captures the
''' container's starting size and fills a name-keyed table, recursing into nested containers.
''' ResizeAllControls walks the same tree, looks each control up by name and applies the ratio of
''' new to original size. Because it always starts from the originals, repeated resizes do not
''' compound rounding.
''' </summary>
Public Class FormResizer

    Dim ctrlDict As New Dictionary(Of String, ControlInfo)

    Private Structure ControlInfo
        Public name As String
        Public left As Integer
        Public top As Integer
        Public originalHeight As Integer
        Public originalWidth As Integer
        Public originalFontSize As Single
    End Structure

    ''' <summary>
    ''' -1 means no size has been captured yet; the first FindAllControls call sets these and later
    ''' calls keep them.
    ''' </summary>
    Public originalHeight As Integer = -1
    Public originalWidth As Integer = -1

    Public Sub FindAllControls(ByVal thisCtrl As Control, Optional ByVal nested As Boolean = False)
        If originalHeight = -1 Then originalHeight = thisCtrl.Height
        If originalWidth = -1 Then originalWidth = thisCtrl.Width
        ' The controls inside a container are added to those of the call that reached them.
        If Not nested Then ctrlDict.Clear()

        For Each c As Control In thisCtrl.Controls
            Try
                If c.Name <> "" Then
                    Dim ctrlInfo As New ControlInfo
                    ctrlInfo.name = c.Name
                    ctrlInfo.top = c.Top
                    ctrlInfo.left = c.Left
                    ctrlInfo.originalFontSize = c.Font.Size
                    ctrlInfo.originalHeight = c.Height
                    ctrlInfo.originalWidth = c.Width
                    ' A duplicate name makes Add throw; the catch skips it, so the first control
                    ' with that name wins.
                    ctrlDict.Add(ctrlInfo.name, ctrlInfo)
                End If
            Catch ex As Exception
            End Try
            If c.Controls.Count > 0 Then
                FindAllControls(c, True)
            End If
        Next

    End Sub

    Public Sub ResizeAllControls(ByVal thisCtrl As Control, ByVal FormWidth As Integer, ByVal FormHeight As Integer)
        If originalHeight = -1 Or originalWidth = -1 Then Exit Sub
        Dim percentY As Double = FormHeight / originalHeight
        Dim percentX As Double = FormWidth / originalWidth
        For Each c As Control In thisCtrl.Controls
            Try
                Dim found As Boolean = False
                Dim ctrlInfo As New ControlInfo
                Try
                    found = ctrlDict.TryGetValue(c.Name, ctrlInfo)
                    If found = True Then
                        ' Int floors, so with original width 800 and new width 1200, percentX is
                        ' 1.5 and a left of 100 becomes 150.
                        c.SetBounds(Int(ctrlInfo.left * percentX), Int(ctrlInfo.top * percentY), Int(ctrlInfo.originalWidth * percentX), Int(ctrlInfo.originalHeight * percentY))

                        Dim currFont As Font = c.Font
                        ' Fonts use the mean of both ratios: size 10 with ratios 1.5 and 1.0 gives
                        ' 12.5, which CInt rounds to 12.
                        Dim percentage As Single = CSng(((percentY + percentX) / 2))
                        c.Font = New Font(currFont.FontFamily, CInt(ctrlInfo.originalFontSize * percentage), currFont.Style)
                    End If
                Catch
                End Try
            Catch ex As Exception
            End Try
            If c.Controls.Count > 0 Then
                ResizeAllControls(c, FormWidth, FormHeight)
            End If
        Next
    End Sub

End Class
