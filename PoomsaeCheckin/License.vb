Imports Telerik.WinControls
Module License

    Public Sub ValidateLicense()
        '********************************************
        'THE FOLLOWING CODE IS FOR LICENSING THE SOFTWARE
        'WITH CRYPTOLICENING.NET
        'SEE: https://cryptolicensing.net/
        'START OF LICENSE CHECK
        '********************************************
        Dim license As LogicNP.CryptoLicensing.CryptoLicense

        ' Create a new CryptoLicense instance and store it in the registry.
        license = CreateLicense()
        ' Storage is under HKCU, so each Windows user on the machine keeps a separate licence
        ' record.
        license.StorageMode = LogicNP.CryptoLicensing.LicenseStorageMode.ToRegistry
        license.RegistryStoragePath = "HKCU\Software\Poomsae_Checkin.NET\@License"

        ' Reset first, so evaluation mode is set only by the fallback below or by an evaluation
        ' licence.
        evaluatie = False

        ' Try to load the license info from the registry.
        If license.Load = False Then

            Global_Renamed.evaluatie = True

            ' Nothing was stored yet. This code is assigned and saved so that the next start loads
            ' it from the registry.
            license.LicenseCode = "<LICENSE-CODE>"

            ' Important! This is the most important part of the load procedure.
            ' The LicenseCode property is not saved automatically for security
            ' and privacy reasons. Make sure to save the license code, set it
            ' to your LicenseCode property and explicitly call the Save method
            ' to save the license code to the client machine.
            license.Save()
        End If
        Dim VersionString As String
        VersionString = license.UserData.ToString()

        Dim arrVersion As String()
        ' UserData is "#"-separated: field 0 is the software name, 1 the federation and 2 the
        ' version. For example, "A#B#C" yields three fields.
        arrVersion = Split(VersionString, "#")
        License_softwarename = ""
        License_federation = ""
        License_version = "Evaluation"
        License_emailaddress = ""
        ' A missing field throws on the index and is ignored, so the defaults above stay. The
        ' e-mail field is never read from UserData.
        Try
            License_softwarename = arrVersion(0)
        Catch ex As Exception

        End Try
        Try
            License_federation = arrVersion(1)
        Catch ex As Exception

        End Try
        Try
            License_version = arrVersion(2)
        Catch ex As Exception

        End Try

        'Controle op Tablet-versie
        Tablet = license.IsFeaturePresent(LogicNP.CryptoLicensing.LicenseFeatures.Feature4, False)

        'Controle op Adidas-Versie
        adidas = license.IsFeaturePresent(LogicNP.CryptoLicensing.LicenseFeatures.Feature5, False)

        ' Show the evaluation info dialog; exit when the user chooses not to continue.
        If license.ShowEvaluationInfoDialog("Poomsae_Checkin.NET", "https://www.vendor.example") = False Then
            ' GetHardwareCode also copies the code to the clipboard each time it is called.
            MsgBox("You choose to exit the program or your license has expired." & vbCrLf & vbCrLf & "Please purchase the software. Your hardware code is copied to the clipboard..." & vbCrLf & vbCrLf & "The hardware code is: " & GetHardwareCode.ToString())
            Clipboard.SetText(GetHardwareCode.ToString())
            End
        Else
            ' An evaluation licence replaces the stored names and turns on both paid features.
            If license.IsEvaluationLicense Then
                License_softwarename = "Evaluation"
                License_version = "Evaluation"
                adidas = True
                Tablet = True
                evaluatie = True
                MsgBox("Poomsae_Checkin.NET will start in Evaluation mode. Some functions are disabled or can be used with reduced options.", vbInformation)
                Firststart = True
                Poomsae_Checkin.TKW_Main.Show()
            End If

            ' Evaluation licences have a fixed 30-day limit. Day 31 ends the program.
            If license.CurrentUsageDays > 30 And license.IsEvaluationLicense Then
                MsgBox("Evaluation ended" & vbCrLf & vbCrLf & "Your license has expired. Please purchase the software. Your hardware code is copied to the clipboard..." & vbCrLf & vbCrLf & "Your hardware code is: " & GetHardwareCode.ToString())
                Clipboard.SetText(GetHardwareCode.ToString())
                license.ShowEvaluationInfoDialog("Poomsae_Checkin.NET", "https://www.vendor.example", LogicNP.CryptoLicensing.EvaluationDialogPane.Purchase)
                End
            End If

            ' The usage-day limit applies only when the licence defines one.
            If license.HasMaxUsageDays And license.CurrentUsageDays > license.MaxUsageDays Then
                MsgBox("Usage days reached" & vbCrLf & vbCrLf & "Your license has expired. Please purchase the software. Your hardware code is copied to the clipboard..." & vbCrLf & vbCrLf & "Your hardware code is: " & GetHardwareCode.ToString())
                Clipboard.SetText(GetHardwareCode.ToString())
                license.ShowEvaluationInfoDialog("Poomsae_Checkin.NET", "https://www.vendor.example", LogicNP.CryptoLicensing.EvaluationDialogPane.Purchase)
                End
            End If
            ' Now includes the time of day, so the licence ends at the stored moment, not at the
            ' end of that day.
            If license.HasDateExpires And license.DateExpires < Now Then
                MsgBox("Expiration date reached (" & Format(license.DateExpires, "dd-MM-yyyy") & ")" & vbCrLf & vbCrLf & "Your license has expired. Please purchase the software. Your hardware code is copied to the clipboard..." & vbCrLf & vbCrLf & "Your hardware code is: " & GetHardwareCode.ToString())
                Clipboard.SetText(GetHardwareCode.ToString())
                license.ShowEvaluationInfoDialog("Poomsae_Checkin.NET", "https://www.vendor.example", LogicNP.CryptoLicensing.EvaluationDialogPane.Purchase)
                End
            End If
            Firststart = True
            Poomsae_Checkin.TKW_Main.Show()
        End If
        ' Reached only when no check above ended the program. End stops the process without
        ' running this line.
        license.Dispose()
        '********************************************
        'THE ABOVE CODE IS FOR LICENSING THE SOFTWARE
        'WITH CRYPTOLICENING.NET
        'SEE: https://cryptolicensing.net/
        'END OF LICENSE CHECK
        '********************************************
    End Sub

    ''' <summary>
    ''' Uses a new instance only to read the machine code. It overwrites the clipboard as a side
    ''' effect.
    ''' </summary>
    Public Function GetHardwareCode() As String
        Dim license As LogicNP.CryptoLicensing.CryptoLicense
        license = CreateLicense()

        GetHardwareCode = license.GetLocalMachineCodeAsString
        Clipboard.SetText(GetHardwareCode.ToString())
        Return GetHardwareCode
    End Function

    ''' <summary>
    ''' Every licence instance gets the same validation key and service URL, so loading, saving and
    ''' hardware codes all agree.
    ''' </summary>
    Public Function CreateLicense() As LogicNP.CryptoLicensing.CryptoLicense

        ' Create a new CryptoLicense instance and set
        ' the validation key and license service URL.
        Dim license As LogicNP.CryptoLicensing.CryptoLicense
        license = New LogicNP.CryptoLicensing.CryptoLicense

        license.ValidationKey = "<VALIDATION-KEY>"

        license.LicenseServiceURL = "https://licensing.vendor.example"

        Return license

    End Function

End Module
