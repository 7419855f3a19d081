Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Security.Cryptography
Imports EncryptionClassLibrary
Imports Lockstep.Web.Security

Public Class ValnoTixForm
    ''' <summary>
    ''' Each member's ToString is used as the appSettings key, so renaming a member changes the key
    ''' read and written and orphans existing values; members are looked up by name only, so their
    ''' order does not matter.
    ''' </summary>
    Private Enum AppSettings
        UseTaskFriendlySynchronizationContext
        ForceRequestValidation
        AuthToken
        AuthTokenSecret
        exportType
        CreateLineForUnappliedAmt
        outfilePath
        outfilePrefix
        outfileSuffix
        touchpointCRSuffix
        touchpointApplSuffix
        delimiter
        setTimeStamp
        dailyCutoff
        pmtTimeStamp
        tranName
        ConnectionString
        DSN_EPICOR_UID
        DSN_EPICOR_PWD
        CLIENTSYSCONFIGPATH
        CLIENTPATH
        KINETICCONNECTION
        KINETICCONNECTIONSTRING
        EnableLogging
    End Enum

    ''' <summary>
    ''' The settings file edited here belongs to this assembly, resolved in the same folder as the
    ''' running assembly; OpenExeConfiguration with this path works on its companion .config file.
    ''' </summary>
    Private Const ProductExeToConfigure As String = "AnytimeCollectWebhookListenerSvc.dll"
    ''' <summary>
    ''' Key text passed to EncryptInfo on save; DecryptInfo also uses it directly for its AES
    ''' attempt, whatever NaCl argument it receives.
    ''' </summary>
    Const kNaCl As String = "YOUR-ENCRYPTION-KEY"
    ''' <summary>
    ''' 32 bytes gives an AES-256 key; the key text is padded or cut to this many characters before
    ''' conversion to bytes.
    ''' </summary>
    Private Const KeySize As Integer = 32
    ''' <summary>
    ''' Matches the AES block size; DecryptInfo expects this many IV bytes at the front of the
    ''' decoded data.
    ''' </summary>
    Private Const IvSize As Integer = 16
    Private Sub ValnoTixForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim config As System.Configuration.Configuration = Nothing
        Dim loaded As Boolean = False

        Try
            ' The folder is taken by cutting the assembly location at its last directory
            ' separator, then joined with the target file name.
            config = ConfigurationManager.OpenExeConfiguration(Path.Combine(Assembly.GetExecutingAssembly.Location.Substring(0, Assembly.GetExecutingAssembly.Location.LastIndexOf(Path.DirectorySeparatorChar)), ProductExeToConfigure))
            loaded = True
        Catch ex As Exception
            ' On failure, loaded stays False and every control keeps its designer default.
            MsgBox("Failed to load configuration." + vbCrLf + ex.Message, vbOKOnly, "Error")
        End Try

        ' Each setting is read in its own Try, so a missing key, which makes Settings(key) return
        ' Nothing and .Value throw, only resets that one control to its default.
        If loaded Then
            'force ssl listener
            Try
                ' CBool accepts the "True"/"False" text that cmdSave_Click writes from
                ' Checked.ToString.
                chkForceRequestValidation.Checked = CBool(config.AppSettings.Settings(AppSettings.ForceRequestValidation.ToString).Value)
            Catch ex As Exception
                chkForceRequestValidation.Checked = False
            End Try

            'auth token
            Try
                ' Secrets are stored encrypted; an empty stored value decrypts to an empty string
                ' without touching any cipher.
                txtAuthToken.Text = DecryptInfo(config.AppSettings.Settings(AppSettings.AuthToken.ToString).Value)
            Catch ex As Exception
                txtAuthToken.Text = String.Empty
            End Try

            'authTokenSecret
            Try
                txtAuthTokenSecret.Text = DecryptInfo(config.AppSettings.Settings(AppSettings.AuthTokenSecret.ToString).Value)
            Catch ex As Exception
                txtAuthTokenSecret.Text = String.Empty
            End Try

            'exportType
            Try
                ' The catch fallback to index 0 runs only when reading the setting throws.
                cboexportType.SelectedItem = config.AppSettings.Settings(AppSettings.exportType.ToString).Value
            Catch ex As Exception
                cboexportType.SelectedIndex = 0
            End Try

            'CreateLineForUnappliedAmt
            Try
                ' Unlike the other check boxes, this one goes through GetValidFlag, so values such
                ' as "1", "Y", "yes" or "true" all check it.
                chkCreateLineForUnappliedAmt.Checked = GetValidFlag(config.AppSettings.Settings(AppSettings.CreateLineForUnappliedAmt.ToString).Value)
            Catch ex As Exception
                chkCreateLineForUnappliedAmt.Checked = False
            End Try

            'outfilePath
            Try
                txtoutfilePath.Text = config.AppSettings.Settings(AppSettings.outfilePath.ToString).Value
            Catch ex As Exception
                txtoutfilePath.Text = String.Empty
            End Try

            'outfilePrefix
            Try
                txtoutfilePrefix.Text = config.AppSettings.Settings(AppSettings.outfilePrefix.ToString).Value
            Catch ex As Exception
                txtoutfilePrefix.Text = String.Empty
            End Try

            'outfileSuffix
            Try
                txtoutfileSuffix.Text = config.AppSettings.Settings(AppSettings.outfileSuffix.ToString).Value
            Catch ex As Exception
                txtoutfileSuffix.Text = String.Empty
            End Try

            'touchpointCRSuffix
            Try
                txttouchpointCRSuffix.Text = config.AppSettings.Settings(AppSettings.touchpointCRSuffix.ToString).Value
            Catch ex As Exception
                txttouchpointCRSuffix.Text = String.Empty
            End Try

            'touchpointApplSuffix
            Try
                txttouchpointApplSuffix.Text = config.AppSettings.Settings(AppSettings.touchpointApplSuffix.ToString).Value
            Catch ex As Exception
                txttouchpointApplSuffix.Text = String.Empty
            End Try

            'delimiter
            Try
                txtdelimiter.Text = config.AppSettings.Settings(AppSettings.delimiter.ToString).Value
            Catch ex As Exception
                ' A missing delimiter falls back to a comma rather than an empty field.
                txtdelimiter.Text = ","
            End Try

            'setTimeStamp
            Try
                cbosetTimeStamp.SelectedItem = config.AppSettings.Settings(AppSettings.setTimeStamp.ToString).Value
            Catch ex As Exception
                cbosetTimeStamp.SelectedIndex = 0
            End Try

            'dailyCutoff
            Try
                ' Text that CDec cannot convert, or a missing key, leaves the cutoff at 24.
                nuddailyCutoff.Value = CDec(config.AppSettings.Settings(AppSettings.dailyCutoff.ToString).Value)
            Catch ex As Exception
                nuddailyCutoff.Value = 24
            End Try

            'pmtTimeStamp
            Try
                cbopmtTimeStamp.SelectedItem = config.AppSettings.Settings(AppSettings.pmtTimeStamp.ToString).Value
            Catch ex As Exception
                cbopmtTimeStamp.SelectedIndex = 0
            End Try

            'tranName
            Try
                cbotranName.SelectedItem = config.AppSettings.Settings(AppSettings.tranName.ToString).Value
            Catch ex As Exception
                ' Unlike the other combo boxes, the fallback selects an item by its text rather
                ' than by index.
                cbotranName.SelectedItem = "FULL"
            End Try

            'connectionString
            Try
                txtConnectionString.Text = DecryptInfo(config.AppSettings.Settings(AppSettings.ConnectionString.ToString).Value)
            Catch ex As Exception
                txtConnectionString.Text = String.Empty
            End Try

            'DSN_EPICOR_UID
            Try
                txtDSN_EPICOR_UID.Text = DecryptInfo(config.AppSettings.Settings(AppSettings.DSN_EPICOR_UID.ToString).Value)
            Catch ex As Exception
                txtDSN_EPICOR_UID.Text = String.Empty
            End Try

            'DSN_EPICOR_PWD
            Try
                txtDSN_EPICOR_PWD.Text = DecryptInfo(config.AppSettings.Settings(AppSettings.DSN_EPICOR_PWD.ToString).Value)
            Catch ex As Exception
                txtDSN_EPICOR_PWD.Text = String.Empty
            End Try

            'CLIENTSYSCONFIGPATH
            Try
                txtCLIENTSYSCONFIGPATH.Text = config.AppSettings.Settings(AppSettings.CLIENTSYSCONFIGPATH.ToString).Value
            Catch ex As Exception
                txtCLIENTSYSCONFIGPATH.Text = String.Empty
            End Try

            'CLIENTPATH
            Try
                txtCLIENTPATH.Text = config.AppSettings.Settings(AppSettings.CLIENTPATH.ToString).Value
            Catch ex As Exception
                txtCLIENTPATH.Text = String.Empty
            End Try

            'KINETICCONNECTION
            Try
                chkKINETICCONNECTION.Checked = CBool(config.AppSettings.Settings(AppSettings.KINETICCONNECTION.ToString).Value)
            Catch ex As Exception
                chkKINETICCONNECTION.Checked = False
            End Try

            'KINETICCONNECTIONSTRING
            Try
                txtKINETICCONNECTIONSTRING.Text = DecryptInfo(config.AppSettings.Settings(AppSettings.KINETICCONNECTIONSTRING.ToString).Value)
            Catch ex As Exception
                txtKINETICCONNECTIONSTRING.Text = String.Empty
            End Try

            Try
                chkEnableLogging.Checked = CBool(config.AppSettings.Settings(AppSettings.EnableLogging.ToString).Value)
            Catch ex As Exception
                chkEnableLogging.Checked = False
            End Try

        End If
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' Opened afresh rather than reused from load, so it reflects the file as it is at save
        ' time.
        Dim config As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(Path.Combine(Assembly.GetExecutingAssembly.Location.Substring(0, Assembly.GetExecutingAssembly.Location.LastIndexOf(Path.DirectorySeparatorChar)), ProductExeToConfigure))

        Try
            ' Clear empties the whole appSettings section, so any key not re-added below is
            ' dropped; the change stays in memory until config.Save, so an exception before then
            ' leaves the file as it was.
            config.AppSettings.Settings.Clear()

            ' The ASP.NET setting is always written as "true" and has no control on the form.
            config.AppSettings.Settings.Add("aspnet:" & AppSettings.UseTaskFriendlySynchronizationContext.ToString, "true")
            config.AppSettings.Settings.Add(AppSettings.ForceRequestValidation.ToString, chkForceRequestValidation.Checked.ToString)

            ' Each secret goes through EncryptInfo, so a blank or whitespace-only field is stored
            ' as an empty string, which DecryptInfo maps back to empty on the next load.
            config.AppSettings.Settings.Add(AppSettings.AuthToken.ToString, EncryptInfo(txtAuthToken.Text, kNaCl))
            config.AppSettings.Settings.Add(AppSettings.AuthTokenSecret.ToString, EncryptInfo(txtAuthTokenSecret.Text, kNaCl))
            ' No inner Try here: with nothing selected, SelectedItem is Nothing, ToString throws,
            ' and the outer catch reports the error without saving.
            config.AppSettings.Settings.Add(AppSettings.exportType.ToString, cboexportType.SelectedItem.ToString)
            config.AppSettings.Settings.Add(AppSettings.CreateLineForUnappliedAmt.ToString, chkCreateLineForUnappliedAmt.Checked.ToString)
            config.AppSettings.Settings.Add(AppSettings.outfilePath.ToString, txtoutfilePath.Text)
            config.AppSettings.Settings.Add(AppSettings.outfilePrefix.ToString, txtoutfilePrefix.Text)
            config.AppSettings.Settings.Add(AppSettings.outfileSuffix.ToString, txtoutfileSuffix.Text)
            config.AppSettings.Settings.Add(AppSettings.touchpointCRSuffix.ToString, txttouchpointCRSuffix.Text)
            config.AppSettings.Settings.Add(AppSettings.touchpointApplSuffix.ToString, txttouchpointApplSuffix.Text)
            config.AppSettings.Settings.Add(AppSettings.delimiter.ToString, txtdelimiter.Text)

            ' Wrapped so that an empty selection stores "Full" instead of aborting the save.
            Try
                config.AppSettings.Settings.Add(AppSettings.setTimeStamp.ToString, cbosetTimeStamp.SelectedItem.ToString)
            Catch ex As Exception
                config.AppSettings.Settings.Add(AppSettings.setTimeStamp.ToString, "Full")
            End Try

            config.AppSettings.Settings.Add(AppSettings.dailyCutoff.ToString, nuddailyCutoff.Value.ToString)

            ' Same pattern as setTimeStamp, with "Short" as the stored fallback.
            Try
                config.AppSettings.Settings.Add(AppSettings.pmtTimeStamp.ToString, cbopmtTimeStamp.SelectedItem.ToString)
            Catch ex As Exception
                config.AppSettings.Settings.Add(AppSettings.pmtTimeStamp.ToString, "Short")
            End Try

            ' Like exportType, an empty selection here aborts the whole save through the outer
            ' catch.
            config.AppSettings.Settings.Add(AppSettings.tranName.ToString, cbotranName.SelectedItem.ToString)
            config.AppSettings.Settings.Add(AppSettings.ConnectionString.ToString, EncryptInfo(txtConnectionString.Text, kNaCl))

            config.AppSettings.Settings.Add(AppSettings.DSN_EPICOR_UID.ToString, EncryptInfo(txtDSN_EPICOR_UID.Text, kNaCl))
            config.AppSettings.Settings.Add(AppSettings.DSN_EPICOR_PWD.ToString, EncryptInfo(txtDSN_EPICOR_PWD.Text, kNaCl))

            config.AppSettings.Settings.Add(AppSettings.CLIENTSYSCONFIGPATH.ToString, txtCLIENTSYSCONFIGPATH.Text)
            config.AppSettings.Settings.Add(AppSettings.CLIENTPATH.ToString, txtCLIENTPATH.Text)
            config.AppSettings.Settings.Add(AppSettings.KINETICCONNECTION.ToString, chkKINETICCONNECTION.Checked.ToString)
            config.AppSettings.Settings.Add(AppSettings.KINETICCONNECTIONSTRING.ToString, EncryptInfo(txtKINETICCONNECTIONSTRING.Text, kNaCl))
            config.AppSettings.Settings.Add(AppSettings.EnableLogging.ToString, chkEnableLogging.Checked.ToString)

            ' Me.Close runs only after a successful Save, so on any error the form stays open with
            ' the user's edits intact.
            config.Save()
            Me.Close()
        Catch ex As Exception
            MsgBox("Failed to save configuration." + vbCrLf + ex.Message, vbOKOnly, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Encrypts the StringToEncrypt parameter with the given key.
    ''' </summary>
    ''' <param name="StringToEncrypt">String to be encrypted</param>
    ''' <returns>Encrypted string</returns>
    Friend Function EncryptInfo(StringToEncrypt As String, NaCl As String)
        ' Whitespace-only input is stored as empty rather than encrypted; the result is an Object
        ' because no return type is declared.
        If Not String.IsNullOrWhiteSpace(StringToEncrypt) Then
            ' Encryption always uses the TripleDES provider; DecryptInfo tries AES first and
            ' reaches TripleDES only through its catch.
            Return Lockstep.Web.Security.CryptographicProviders.TripleDESEncryptionProvider.TripleDESEncryptDecrypt.EncryptInfo(StringToEncrypt, NaCl)
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Decrypts the EncryptedString parameter.
    ''' </summary>
    ''' <param name="EncryptedString">String to be decrypted</param>
    ''' <returns>Decrypted string</returns>
    Friend Function DecryptInfo(EncryptedString As String, Optional NaCl As String = kNaCl) As String
        Try
            ' Empty input returns at once; any exception raised in the AES attempt below is caught
            ' and the TripleDES route is tried instead.
            If EncryptedString.Length = 0 Then Return String.Empty
            ' Expected layout after Base64 decoding: the first IvSize bytes are the IV, and the
            ' rest is AES ciphertext.
            Dim cipherText As Byte() = Convert.FromBase64String(EncryptedString)

            Using aesAlg As Aes = Aes.Create()
                ' Key text shorter than KeySize is padded with "0" characters, and longer text is
                ' cut to KeySize; with non-ASCII characters the UTF-8 byte count exceeds 32, the
                ' Key setter throws, and the catch takes over.
                aesAlg.Key = Encoding.UTF8.GetBytes(kNaCl.PadRight(KeySize, "0"c).Substring(0, KeySize))

                Dim iv As Byte() = New Byte(IvSize - 1) {}
                ' Data shorter than IvSize bytes makes this copy throw, which also sends the call
                ' to the TripleDES route.
                Array.Copy(cipherText, iv, IvSize)
                aesAlg.IV = iv

                Using decryptor As ICryptoTransform = aesAlg.CreateDecryptor(aesAlg.Key, aesAlg.IV)
                    ' The stream covers only the bytes after the IV, so the IV is not fed to the
                    ' decryptor.
                    Using msDecrypt As New MemoryStream(cipherText, iv.Length, cipherText.Length - iv.Length)
                        Using csDecrypt As New CryptoStream(msDecrypt, decryptor, CryptoStreamMode.Read)
                            Using srDecrypt As New StreamReader(csDecrypt)
                                ' The decrypted bytes are read as text by StreamReader's default
                                ' decoding; a padding or key mismatch while reading throws and
                                ' falls to the catch.
                                Return srDecrypt.ReadToEnd
                            End Using
                        End Using
                    End Using
                End Using
            End Using
        Catch
            ' TripleDES route: it uses the NaCl argument, while the AES attempt above always uses
            ' kNaCl; with the default argument both use the same key text.
            Dim oProvider As New EncryptionClassLibrary.Encryption.Symmetric(EncryptionClassLibrary.Encryption.Symmetric.Provider.TripleDES)
            Dim oData As New EncryptionClassLibrary.Encryption.Data()
            oData.Base64 = EncryptedString
            oProvider.Key.Text = NaCl
            Return oProvider.Decrypt(oData).Text
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the value rounds to exactly 1, or its first letter is Y or T in either
    ''' case; anything else, including empty text, gives False.
    ''' </summary>
    Private Function GetValidFlag(ByVal sValue As String) As Boolean
        Dim gValidFlag As Boolean = False
        Try
            If sValue.Length > 0 Then
                ' With totalLength -1, no clamping happens, and decimalLength 0 rounds to a whole
                ' number: "1.4" becomes 1 and passes, while "2" or "0" does not. Text that does
                ' not convert falls through to the first-letter tests below.
                If GetValidNumericFormatted(sValue, -1, 0) = 1D Then
                    gValidFlag = True
                ElseIf sValue.Substring(0, 1).ToUpper = "Y" Then
                    gValidFlag = True
                ElseIf sValue.Substring(0, 1).ToUpper = "T" Then
                    gValidFlag = True
                End If
            End If
        Catch
            ' Any exception, such as a Nothing input failing on Length, yields False.
            gValidFlag = False
        Finally
            GetValidFlag = gValidFlag
        End Try
    End Function

    ''' <summary>
    ''' Converts text to Decimal, optionally rounds it to decimalLength places, and clamps it so the
    ''' integer part fits in totalLength minus decimalLength digits; either limit at -1 disables
    ''' that step.
    ''' </summary>
    Private Function GetValidNumericFormatted(ByVal sValue As String, Optional ByVal totalLength As Integer = (-1), Optional ByVal decimalLength As Integer = (-1)) As Decimal
        Dim processValue As Decimal = 0.0
        Try
            ' Empty or Nothing becomes 0; text CDec cannot convert throws and the catch returns 0.
            processValue = CDec(IIf(String.IsNullOrEmpty(sValue), 0.0, sValue))
            If decimalLength > (-1) Then
                ' FormatNumber rounds and returns text, which is converted back to Decimal on
                ' assignment.
                processValue = FormatNumber(processValue, decimalLength)
            End If
            If totalLength > (-1) Then
                If decimalLength < 0 Then decimalLength = 0
                ' Example: totalLength 5 with decimalLength 2 gives iMax = 10^3 = 1000, so
                ' 1234.567 is first rounded to 1234.57 and then clamped below.
                Dim iMax As Decimal = (10 ^ (totalLength - decimalLength))

                If System.Math.Abs(processValue) >= iMax Then
                    If processValue < 0 Then
                        ' For the example, -1234.57 becomes -(1000 - 0.01) = -999.99, the largest
                        ' magnitude that fits.
                        processValue = (-1 * (iMax - (10 ^ (-decimalLength))))
                    Else
                        ' For the example, 1234.57 becomes 1000 - 0.01 = 999.99.
                        processValue = iMax - (10 ^ (-decimalLength))
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any conversion or overflow failure is reported as 0, which GetValidFlag does not
            ' treat as set.
            processValue = 0.0
        End Try
        Return processValue
    End Function

    Private Sub cboexportType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboexportType.SelectedIndexChanged

    End Sub
End Class
