' Keeps the module-wide licensing and feature flags and runs the licence workflow around them.
' CVBCheckLicense compares the Windows user name with the name stored in
' Documents\General\CVBCheck.txt, and SaveLicenseData writes that file. CVBGetLicense asks
' LicenseClient for a certificate and sets isLicensed. CVBIsLicensed copies isLicensed into the
' four feature flags, and CVBLoadFactors reads those flags. So CVBLoadFactors loads nothing until
' CVBIsLicensed has run after a successful licence check.
Imports LicenseManager
Imports System.IO
Imports System.IO.Path
Imports System.Windows.Forms

Public Module CommonModule
    Public ModelVersion As String = "1.00"
    Public DataYear As Integer = 2019
    Public SingleLicense As Boolean = False
    Public isLicensed As Boolean = False
    Public LDFPatternActive As Boolean = False
    Public UnpaidActive As Boolean = False
    Public CorrelationActive As Boolean = False
    Public ALLActive As Boolean = False
    ''' <summary>
    ''' The three Loaded flags make each factor group load at most once, because CVBLoadFactors only
    ''' sets a flag after its group's loaders have run.
    ''' </summary>
    Public LDFFactorsLoaded As Boolean = False
    Public UnpaidFactorsLoaded As Boolean = False
    Public CorrFactorsLoaded As Boolean = False
    Public RibbonFunctionOpen As Boolean = False
    Public CVBUserEmailAddress As String
    Public CVBUserGracePeriod As Integer
    Public NeverLicensed As Boolean = False
    Public NeedLicense As Boolean = False
    ''' <summary>
    ''' Set to True whenever CVBCheck.txt is read or written successfully, and set to False when
    ''' reading it fails.
    ''' </summary>
    Public UserDataSaved As Boolean = False
    Public UserEmail As String

    Public Sub CVBCheckLicense()
        Dim progString As String
        'The following gets the current network login ID of the user. It should work on Windows 7,8,10.
        Try
            ' An empty or unreadable user name sets NeverLicensed, which skips the whole
            ' stored-name comparison below.
            UserEmail = Environment.UserName
            If String.IsNullOrEmpty(UserEmail) Then
                NeverLicensed = True
            End If
        Catch ex As Exception
            NeverLicensed = True
        End Try
        If NeverLicensed = False Then
            'open license file if it exists (exists if user has used software previously)
            Try
                'set license file name and location
                Dim chkWinPath As String() = {My.Computer.FileSystem.SpecialDirectories.MyDocuments}
                ' Path.Combine with a one-element array returns that element, so the file is
                ' Documents\General\CVBCheck.txt.
                Dim cvbChkLicFile As String = Combine(Combine(chkWinPath), "General\CVBCheck.txt")
                'create a reader based on the license file
                Dim cvbCheckReader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(cvbChkLicFile)
                CVBUserEmailAddress = cvbCheckReader.ReadLine
                cvbCheckReader.Close()
                UserDataSaved = True
                'if the license file doesn't exist, either because the user hasn't used software before, the call to the file has failed, or the file was deleted, set the UserDataSaved flag to false
            Catch ex As Exception
                UserDataSaved = False
            End Try
            ' If the read failed, CVBUserEmailAddress keeps its earlier value, possibly Nothing.
            ' VB string comparison treats Nothing as "", so any non-empty user name then counts as
            ' a mismatch and the prompt appears.
            If UserEmail <> CVBUserEmailAddress Then
                Dim infoQuestion As String = "Software is tied to Windows User ID: " & CVBUserEmailAddress & ", not " & UserEmail & ". If incorrect license data was entered, would you like to enter a new email address?"
                progString = "CVB License Check"
                ' On Yes, the current user name is saved only if a licence is already held, and
                ' NeverLicensed then becomes True. On No, the current user name is adopted as the
                ' stored name and written back.
                If MessageBox.Show(infoQuestion, progString, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    NeverLicensed = False
                    If isLicensed = True Then
                        SaveLicenseData(UserEmail)
                        NeverLicensed = True
                    End If
                Else
                    CVBUserEmailAddress = UserEmail
                    SaveLicenseData(CVBUserEmailAddress)
                End If
            End If
        End If
    End Sub
    Public Sub CVBGetLicense()
        ' Initialize runs outside the Try, so an exception from it reaches the caller instead of
        ' the failure dialog below.
        Dim cvbClient As LicenseManager.LicenseClient = LicenseManager.LicenseClient.Initialize()
        Dim Resp As DialogResult
        Dim ProgStr As String
        Dim chkEmail As Boolean = False
        Dim uUserEmail As String = UserEmail
        Try
            Dim Seats As Integer
            Dim CVBLicense As LicenseManager.IAriusCertificate
            Dim CertificateString As String = "CVB"
            ' A certificate is only requested when both NeedLicense and NeverLicensed are True,
            ' because the Else branch below clears chkEmail whenever NeverLicensed is False.
            If NeedLicense = True Then
                uUserEmail = CVBUserEmailAddress
                chkEmail = True
            End If
            'end check for user email address
            If NeverLicensed Then
                ProgStr = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
                ' The path is cut to end 7 characters after the match position. For example, a
                ' match at position 10 keeps 17 characters. When the text is absent, InStr returns
                ' 0 and only the first 7 characters are kept.
                Seats = InStr(ProgStr, "100")
                ProgStr = Combine(Left(ProgStr, Seats + 7), "Doe\CVBBasic.txt")
                If FileExists(ProgStr) = False Then
                    CreateFile(ProgStr)
                End If
                Dim strLicPath As String() = {My.Computer.FileSystem.SpecialDirectories.MyDocuments}
                ProgStr = Combine(Combine(strLicPath), "CVBLicense.txt")
                If FileExists(ProgStr) = False Then
                    CreateFile(ProgStr)
                End If
            Else
                uUserEmail = ""
                chkEmail = False
            End If
            If chkEmail = True Then
                CVBLicense = cvbClient.GetCertificate(uUserEmail)
                If CVBLicense Is Nothing Then
                    ' A missing certificate is turned into an exception, so it reaches the same
                    ' Yes/No dialog as any other failure in this block.
                    Throw New Exception("CVB license not valid")
                End If
                isLicensed = CVBLicense.IsLicensed(CertificateString)
                If isLicensed = True Then
                    ' GracePeriod is read only when the certificate reports the "CVB" licence;
                    ' otherwise CVBUserGracePeriod keeps its previous value.
                    CVBUserGracePeriod = CVBLicense.GracePeriod
                Else
                    ProgStr = "CVB license was not found"
                    Resp = MessageBox.Show("If you hold a license for this software, please contact your system administrator. Otherwise, contact Solrotec for information on how to purchase a license.",
                                           ProgStr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            ProgStr = "Cannot get CVB license"
            Resp = MessageBox.Show("Failed to get CVB Basic license." & vbNewLine & ex.Message & vbNewLine & "Do you want to manually check license?",
                                   ProgStr, MessageBoxButtons.YesNo, MessageBoxIcon.None)
            If Resp = DialogResult.Yes Then
                ' Yes opens frmManager and No opens frmManual, each as a modal dialog, so this sub
                ' returns only after that form closes.
                Call New frmManager().ShowDialog()
            ElseIf Resp = DialogResult.No Then
                Call New frmManual().ShowDialog()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors isLicensed into all four feature flags, so calling it after isLicensed becomes False
    ''' switches every feature off again.
    ''' </summary>
    Public Sub CVBIsLicensed()
        If isLicensed = True Then
            LDFPatternActive = True
            UnpaidActive = True
            CorrelationActive = True
            ALLActive = True
        Else
            LDFPatternActive = False
            UnpaidActive = False
            CorrelationActive = False
            ALLActive = False
        End If
    End Sub

    Public Sub CVBLoadFactors()
        ' And is not short-circuiting in VB, but both operands are plain Booleans, so the result
        ' matches AndAlso.
        If LDFPatternActive = True And LDFFactorsLoaded = False Then
            CVB_LDFFactors()
            LDFFactorsLoaded = True
        End If
        If UnpaidActive = True And UnpaidFactorsLoaded = False Then
            CVB_UnpaidDist()
            CVB_UnpaidProp()
            Call CVB_UnpaidFirstCalRptgLag()
            CVB_UnpaidEarn()
            UnpaidFactorsLoaded = True
        End If
        ' The correlation loaders run in a fixed sequence that goes through preparation,
        ' candidates, pair searches, five cleanups and an add step, then the ORM2k factors and
        ' payment inputs. CorrFactorsLoaded is set only after the final call returns.
        If CorrelationActive = True And CorrFactorsLoaded = False Then
            Call CVB_CorrPrep()
            Call CVB_CorrCandidates()
            Call CVB_CorrPairsMin()
            Call CVB_CorrPairsMax()
            Call CVB_CorrPairs()
            Call CVB_CorrPairsExact()
            Call CVB_CorrCleanupM1()
            Call CVB_CorrCleanupM2()
            Call CVB_CorrCleanupM3()
            Call CVB_CorrCleanupM4()
            Call CVB_CorrCleanupM5()
            Call CVB_CorrCleanupAdd()
            Call CVB_ORM2k_Factors()
            Call CVB_ORM2k_PmtPctInputs()
            CorrFactorsLoaded = True
        End If
    End Sub
    Public Sub SaveLicenseData(ByVal EmailAddress As String)
        Dim strChkPath As String() = {My.Computer.FileSystem.SpecialDirectories.MyDocuments}
        Dim CVBSaveFile As String = Combine(Combine(strChkPath), "General\CVBCheck.txt")
        ' Passing False overwrites the file, so it always holds just this one line, which
        ' CVBCheckLicense reads back with a single ReadLine.
        Dim ChkWriter As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(CVBSaveFile, False)
        ChkWriter.WriteLine(EmailAddress)
        ChkWriter.Close()
        UserDataSaved = True
    End Sub
    ''' <summary>
    ''' The one email check of the licence forms: one @, a name before it and a dotted domain
    ''' after it, with no spaces.
    ''' </summary>
    Public Function checkEmail(ByVal EmailAddress As String) As Boolean
        Return Text.RegularExpressions.Regex.IsMatch(EmailAddress, "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function
    Public Sub CreateFile(ByVal FileName As String)
        ' File.Create returns an open FileStream. Closing it straight away leaves an empty file
        ' with no handle held.
        File.Create(FileName).Close()
    End Sub
    Public Sub showLicGUI()
        ' ShowDialog blocks until frmLicense closes.
        Dim frm As New frmLicense
        frm.ShowDialog()
    End Sub

End Module
