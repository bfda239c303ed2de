' Shows the program's stored license details in an MDI child form hosted in a docking window, and
' lets a licensed user remove that license. On load it fills text boxes from global license values
' and the hardware code. It then loads the CryptoLicensing license from a registry path to show
' the expiry date and remaining usage days. The remove button is hidden in evaluation mode; it
' reloads the license from the same path and removes it after the user confirms. Closing the form
' disposes it, and the Disposed handler then closes the hosting window.
Option Explicit On
Imports LogicNP.CryptoLicensing
Imports Telerik.WinControls.UI.Docking
Public Class TKW_license
    ''' <summary>
    ''' Starts True and is set to False once the form has first been shown.
    ''' </summary>
    Private FormLoad As Boolean = True
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        
        ' Add any initialization after the InitializeComponent() call.
        Me.MdiParent = TKW_Main
	End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked
		' Toolbar buttons are told apart by their control name, so renaming a button in the
		' designer silently breaks its case.
		Dim selectedButton As String = e.ClickedItem.Name.ToString

		Select Case selectedButton
			Case "miExit"
				Me.Close()
			Case "miHelp"
		End Select

    End Sub

    Private Sub TKW_license_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing here raises Disposed, which closes the HostWindow around this form.
        Me.Dispose()
    End Sub

    Private Sub TKW_license_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim objLicense As CryptoLicense
        functions.lees_positie(Me)
        Me.Show()
        ' Hidden in evaluation mode, matching the message shown at the end of loading.
        cmdVerwijder.Visible = Not evaluatie

        txtLicentie.Text = License_softwarename
        txtEmail.Text = License_emailaddress
        txtVersie.Text = License_version
        txtHardwarecode.Text = GetHardwareCode()
        objLicense = CreateLicense()
        objLicense.StorageMode = LicenseStorageMode.ToRegistry
        ' Must equal the path used in the remove handler, or the two handlers would read different
        ' licenses.
        objLicense.RegistryStoragePath = "HKCU\Software\Poomsae_Checkin.NET\@License"
        If (objLicense.Load()) Then
            ' Find out the expiration date of the license
            If (objLicense.HasDateExpires) Then
                txtExpiredate.Text = objLicense.DateExpires
            Else
                txtExpiredate.Text = "Not applicable"
            End If
        End If

        ' Check if it's trial version and how many days left
        If (objLicense.HasMaxUsageDays) Then
            txtUsagedays.Text = objLicense.RemainingUsageDays
        Else
            txtUsagedays.Text = "--"
        End If
        If evaluatie Then MsgBox("In the evaluation mode you are not allowed to remove your license to install a new one", 64, Me.Text)
    End Sub

    Private Sub RadButton1_Click(sender As Object, e As EventArgs) Handles cmdVerwijder.Click
        Dim objLicense As CryptoLicense
        objLicense = CreateLicense()
        objLicense.StorageMode = LicenseStorageMode.ToRegistry
        objLicense.RegistryStoragePath = "HKCU\Software\Poomsae_Checkin.NET\@License"

        If (objLicense.Load()) Then
            ' DefaultButton2 makes No the default, so pressing Enter keeps the license.
            If MsgBox("Are you sure you want to remove the license? You will go back to the evaluation version", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, Me.Text) = MsgBoxResult.Yes Then
                objLicense.Remove()
                MsgBox("The license has been removed. You need to request a new license if you want to continue using the program", MsgBoxStyle.Information, Me.Text)
                ValidateLicense()
            End If
        End If
    End Sub

    Private Sub TKW_license_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        'Close the HostWindow!
        CloseHostWindow(Me)
    End Sub


    Private Sub btnCopy_Click(sender As Object, e As System.EventArgs) Handles btnCopy.Click
        Clipboard.SetText(txtHardwarecode.Text)
    End Sub

    Private Sub TKW_license_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' DirectCast throws if the form's parent is not a HostWindow, so this form must be docked
        ' before it is shown.
        Dim wndContainer As HostWindow = DirectCast(Me.Parent, HostWindow)
        wndContainer.Text = Me.Text
        FormLoad = False
        Me.BringToFront()

    End Sub

    Private Sub TKW_license_MaximizedBoundsChanged(sender As Object, e As EventArgs) Handles Me.MaximizedBoundsChanged

    End Sub

    Private Sub TKW_license_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' FormClosing runs before FormClosed, so this call happens before the form is disposed.
        functions.bewaar_positie(Me)
    End Sub

End Class
