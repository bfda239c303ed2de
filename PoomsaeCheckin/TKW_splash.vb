''' <summary>
''' The start form: it shows the program's name, sets the version that TKW_Main puts in its title
''' and runs the licence check, which opens TKW_Main or ends the program.
''' </summary>
Friend Class TKW_splash
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(400, 120)
        Me.Controls.Add(New Label With {.Text = "Poomsae Checkin", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font("Segoe UI", 18.0!, FontStyle.Bold)})
    End Sub

    Private Sub TKW_splash_Load(sender As Object, e As EventArgs) Handles Me.Load
        softwareversie = My.Application.Info.Version.ToString
    End Sub

    Private Sub TKW_splash_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Application.DoEvents()
        ValidateLicense()
    End Sub
End Class
