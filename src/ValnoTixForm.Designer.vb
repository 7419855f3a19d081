<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ValnoTixForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ValnoTixForm))
        Me.txtAuthToken = New System.Windows.Forms.TextBox()
        Me.lblAuthToken = New System.Windows.Forms.Label()
        Me.lblForceRequestValidationKey = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lblConfigurationText = New System.Windows.Forms.Label()
        Me.lblAuthTokenSecret = New System.Windows.Forms.Label()
        Me.txtAuthTokenSecret = New System.Windows.Forms.TextBox()
        Me.chkForceRequestValidation = New System.Windows.Forms.CheckBox()
        Me.lblexportType = New System.Windows.Forms.Label()
        Me.cboexportType = New System.Windows.Forms.ComboBox()
        Me.lblCreateLineForUnappliedAmt = New System.Windows.Forms.Label()
        Me.chkCreateLineForUnappliedAmt = New System.Windows.Forms.CheckBox()
        Me.lbloutfilePath = New System.Windows.Forms.Label()
        Me.txtoutfilePath = New System.Windows.Forms.TextBox()
        Me.lbloutfilePrefix = New System.Windows.Forms.Label()
        Me.txtoutfilePrefix = New System.Windows.Forms.TextBox()
        Me.lbloutfileSuffix = New System.Windows.Forms.Label()
        Me.txtoutfileSuffix = New System.Windows.Forms.TextBox()
        Me.grpCSVInfo = New System.Windows.Forms.GroupBox()
        Me.txttouchpointApplSuffix = New System.Windows.Forms.TextBox()
        Me.lbltouchpointApplSuffix = New System.Windows.Forms.Label()
        Me.txttouchpointCRSuffix = New System.Windows.Forms.TextBox()
        Me.lbltouchpointCRSuffix = New System.Windows.Forms.Label()
        Me.grpSecurity = New System.Windows.Forms.GroupBox()
        Me.grpCustom = New System.Windows.Forms.GroupBox()
        Me.cbotranName = New System.Windows.Forms.ComboBox()
        Me.lbltranName = New System.Windows.Forms.Label()
        Me.cbopmtTimeStamp = New System.Windows.Forms.ComboBox()
        Me.lblpmtTimeStamp = New System.Windows.Forms.Label()
        Me.nuddailyCutoff = New System.Windows.Forms.NumericUpDown()
        Me.lbldailyCutoff = New System.Windows.Forms.Label()
        Me.cbosetTimeStamp = New System.Windows.Forms.ComboBox()
        Me.lblsetTimeStamp = New System.Windows.Forms.Label()
        Me.txtdelimiter = New System.Windows.Forms.TextBox()
        Me.lbldelimiter = New System.Windows.Forms.Label()
        Me.grpConnectionInfo = New System.Windows.Forms.GroupBox()
        Me.grpEpicor = New System.Windows.Forms.GroupBox()
        Me.chkEnableLogging = New System.Windows.Forms.CheckBox()
        Me.lblEnableLogging = New System.Windows.Forms.Label()
        Me.txtKINETICCONNECTIONSTRING = New System.Windows.Forms.TextBox()
        Me.lblKINETICCONNECTIONSTRING = New System.Windows.Forms.Label()
        Me.chkKINETICCONNECTION = New System.Windows.Forms.CheckBox()
        Me.lblKINETICCONNECTION = New System.Windows.Forms.Label()
        Me.txtCLIENTPATH = New System.Windows.Forms.TextBox()
        Me.lblCLIENTPATH = New System.Windows.Forms.Label()
        Me.txtCLIENTSYSCONFIGPATH = New System.Windows.Forms.TextBox()
        Me.lblCLIENTSYSCONFIGPATH = New System.Windows.Forms.Label()
        Me.txtDSN_EPICOR_PWD = New System.Windows.Forms.TextBox()
        Me.lblDSN_EPICOR_UID = New System.Windows.Forms.Label()
        Me.lblDSN_EPICOR_PWD = New System.Windows.Forms.Label()
        Me.txtDSN_EPICOR_UID = New System.Windows.Forms.TextBox()
        Me.txtConnectionString = New System.Windows.Forms.TextBox()
        Me.lblConnectionString = New System.Windows.Forms.Label()
        Me.grpCSVInfo.SuspendLayout()
        Me.grpSecurity.SuspendLayout()
        Me.grpCustom.SuspendLayout()
        CType(Me.nuddailyCutoff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConnectionInfo.SuspendLayout()
        Me.grpEpicor.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAuthToken
        '
        Me.txtAuthToken.Location = New System.Drawing.Point(244, 44)
        Me.txtAuthToken.Name = "txtAuthToken"
        Me.txtAuthToken.Size = New System.Drawing.Size(316, 20)
        Me.txtAuthToken.TabIndex = 2
        '
        'lblAuthToken
        '
        Me.lblAuthToken.Location = New System.Drawing.Point(16, 47)
        Me.lblAuthToken.Name = "lblAuthToken"
        Me.lblAuthToken.Size = New System.Drawing.Size(129, 18)
        Me.lblAuthToken.TabIndex = 11
        Me.lblAuthToken.Text = "Authorization Token:"
        '
        'lblForceRequestValidationKey
        '
        Me.lblForceRequestValidationKey.Location = New System.Drawing.Point(16, 23)
        Me.lblForceRequestValidationKey.Name = "lblForceRequestValidationKey"
        Me.lblForceRequestValidationKey.Size = New System.Drawing.Size(151, 20)
        Me.lblForceRequestValidationKey.TabIndex = 9
        Me.lblForceRequestValidationKey.Text = "Force Request Validation:"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(524, 14)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 6
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lblConfigurationText
        '
        Me.lblConfigurationText.Location = New System.Drawing.Point(28, 19)
        Me.lblConfigurationText.Name = "lblConfigurationText"
        Me.lblConfigurationText.Size = New System.Drawing.Size(462, 26)
        Me.lblConfigurationText.TabIndex = 7
        Me.lblConfigurationText.Text = "Please enter the requested information as it pertains to your Webhook Listener Co" &
    "nfiguration"
        '
        'lblAuthTokenSecret
        '
        Me.lblAuthTokenSecret.Location = New System.Drawing.Point(16, 69)
        Me.lblAuthTokenSecret.Name = "lblAuthTokenSecret"
        Me.lblAuthTokenSecret.Size = New System.Drawing.Size(116, 18)
        Me.lblAuthTokenSecret.TabIndex = 13
        Me.lblAuthTokenSecret.Text = "Authorization Secret:"
        '
        'txtAuthTokenSecret
        '
        Me.txtAuthTokenSecret.Location = New System.Drawing.Point(244, 66)
        Me.txtAuthTokenSecret.Name = "txtAuthTokenSecret"
        Me.txtAuthTokenSecret.Size = New System.Drawing.Size(316, 20)
        Me.txtAuthTokenSecret.TabIndex = 3
        '
        'chkForceRequestValidation
        '
        Me.chkForceRequestValidation.AutoSize = True
        Me.chkForceRequestValidation.Location = New System.Drawing.Point(244, 22)
        Me.chkForceRequestValidation.Name = "chkForceRequestValidation"
        Me.chkForceRequestValidation.Size = New System.Drawing.Size(362, 17)
        Me.chkForceRequestValidation.TabIndex = 1
        Me.chkForceRequestValidation.Text = "Force Security Validation (only recommended during the Testing Phase)"
        Me.chkForceRequestValidation.UseVisualStyleBackColor = True
        '
        'lblexportType
        '
        Me.lblexportType.AutoSize = True
        Me.lblexportType.Location = New System.Drawing.Point(15, 153)
        Me.lblexportType.Name = "lblexportType"
        Me.lblexportType.Size = New System.Drawing.Size(67, 13)
        Me.lblexportType.TabIndex = 15
        Me.lblexportType.Text = "Export Type:"
        '
        'cboexportType
        '
        Me.cboexportType.FormattingEnabled = True
        Me.cboexportType.Items.AddRange(New Object() {"CSV", "EPICOR", "CUSTOM", "SQL", "SAGE100", "SAGE500", "SAGEX3", "TOUCHPOINT", "LOCKBOX"})
        Me.cboexportType.Location = New System.Drawing.Point(243, 150)
        Me.cboexportType.Name = "cboexportType"
        Me.cboexportType.Size = New System.Drawing.Size(178, 21)
        Me.cboexportType.TabIndex = 16
        '
        'lblCreateLineForUnappliedAmt
        '
        Me.lblCreateLineForUnappliedAmt.AutoSize = True
        Me.lblCreateLineForUnappliedAmt.Location = New System.Drawing.Point(15, 178)
        Me.lblCreateLineForUnappliedAmt.Name = "lblCreateLineForUnappliedAmt"
        Me.lblCreateLineForUnappliedAmt.Size = New System.Drawing.Size(151, 13)
        Me.lblCreateLineForUnappliedAmt.TabIndex = 17
        Me.lblCreateLineForUnappliedAmt.Text = "Create Line For UnappliedAmt:"
        '
        'chkCreateLineForUnappliedAmt
        '
        Me.chkCreateLineForUnappliedAmt.AutoSize = True
        Me.chkCreateLineForUnappliedAmt.Location = New System.Drawing.Point(243, 177)
        Me.chkCreateLineForUnappliedAmt.Name = "chkCreateLineForUnappliedAmt"
        Me.chkCreateLineForUnappliedAmt.Size = New System.Drawing.Size(205, 17)
        Me.chkCreateLineForUnappliedAmt.TabIndex = 18
        Me.chkCreateLineForUnappliedAmt.Text = "(Only Applicable for CSV or CUSTOM)"
        Me.chkCreateLineForUnappliedAmt.UseVisualStyleBackColor = True
        '
        'lbloutfilePath
        '
        Me.lbloutfilePath.AutoSize = True
        Me.lbloutfilePath.Location = New System.Drawing.Point(16, 25)
        Me.lbloutfilePath.Name = "lbloutfilePath"
        Me.lbloutfilePath.Size = New System.Drawing.Size(65, 13)
        Me.lbloutfilePath.TabIndex = 19
        Me.lbloutfilePath.Text = "Outfile Path:"
        '
        'txtoutfilePath
        '
        Me.txtoutfilePath.Location = New System.Drawing.Point(244, 22)
        Me.txtoutfilePath.Name = "txtoutfilePath"
        Me.txtoutfilePath.Size = New System.Drawing.Size(316, 20)
        Me.txtoutfilePath.TabIndex = 6
        '
        'lbloutfilePrefix
        '
        Me.lbloutfilePrefix.AutoSize = True
        Me.lbloutfilePrefix.Location = New System.Drawing.Point(16, 50)
        Me.lbloutfilePrefix.Name = "lbloutfilePrefix"
        Me.lbloutfilePrefix.Size = New System.Drawing.Size(69, 13)
        Me.lbloutfilePrefix.TabIndex = 21
        Me.lbloutfilePrefix.Text = "Outfile Prefix:"
        '
        'txtoutfilePrefix
        '
        Me.txtoutfilePrefix.Location = New System.Drawing.Point(244, 47)
        Me.txtoutfilePrefix.Name = "txtoutfilePrefix"
        Me.txtoutfilePrefix.Size = New System.Drawing.Size(178, 20)
        Me.txtoutfilePrefix.TabIndex = 7
        '
        'lbloutfileSuffix
        '
        Me.lbloutfileSuffix.AutoSize = True
        Me.lbloutfileSuffix.Location = New System.Drawing.Point(16, 75)
        Me.lbloutfileSuffix.Name = "lbloutfileSuffix"
        Me.lbloutfileSuffix.Size = New System.Drawing.Size(69, 13)
        Me.lbloutfileSuffix.TabIndex = 23
        Me.lbloutfileSuffix.Text = "Outfile Suffix:"
        '
        'txtoutfileSuffix
        '
        Me.txtoutfileSuffix.Location = New System.Drawing.Point(244, 72)
        Me.txtoutfileSuffix.Name = "txtoutfileSuffix"
        Me.txtoutfileSuffix.Size = New System.Drawing.Size(178, 20)
        Me.txtoutfileSuffix.TabIndex = 8
        '
        'grpCSVInfo
        '
        Me.grpCSVInfo.Controls.Add(Me.txttouchpointApplSuffix)
        Me.grpCSVInfo.Controls.Add(Me.lbltouchpointApplSuffix)
        Me.grpCSVInfo.Controls.Add(Me.txttouchpointCRSuffix)
        Me.grpCSVInfo.Controls.Add(Me.lbltouchpointCRSuffix)
        Me.grpCSVInfo.Controls.Add(Me.lbloutfilePrefix)
        Me.grpCSVInfo.Controls.Add(Me.txtoutfileSuffix)
        Me.grpCSVInfo.Controls.Add(Me.lbloutfilePath)
        Me.grpCSVInfo.Controls.Add(Me.lbloutfileSuffix)
        Me.grpCSVInfo.Controls.Add(Me.txtoutfilePath)
        Me.grpCSVInfo.Controls.Add(Me.txtoutfilePrefix)
        Me.grpCSVInfo.Location = New System.Drawing.Point(12, 210)
        Me.grpCSVInfo.Name = "grpCSVInfo"
        Me.grpCSVInfo.Size = New System.Drawing.Size(593, 155)
        Me.grpCSVInfo.TabIndex = 41
        Me.grpCSVInfo.TabStop = False
        Me.grpCSVInfo.Text = "CSV, Custom, Lockbox and Touchpoint Output File Information"
        '
        'txttouchpointApplSuffix
        '
        Me.txttouchpointApplSuffix.Location = New System.Drawing.Point(244, 122)
        Me.txttouchpointApplSuffix.Name = "txttouchpointApplSuffix"
        Me.txttouchpointApplSuffix.Size = New System.Drawing.Size(178, 20)
        Me.txttouchpointApplSuffix.TabIndex = 10
        '
        'lbltouchpointApplSuffix
        '
        Me.lbltouchpointApplSuffix.AutoSize = True
        Me.lbltouchpointApplSuffix.Location = New System.Drawing.Point(16, 125)
        Me.lbltouchpointApplSuffix.Name = "lbltouchpointApplSuffix"
        Me.lbltouchpointApplSuffix.Size = New System.Drawing.Size(117, 13)
        Me.lbltouchpointApplSuffix.TabIndex = 27
        Me.lbltouchpointApplSuffix.Text = "Touchpoint Appl Suffix:"
        '
        'txttouchpointCRSuffix
        '
        Me.txttouchpointCRSuffix.Location = New System.Drawing.Point(244, 97)
        Me.txttouchpointCRSuffix.Name = "txttouchpointCRSuffix"
        Me.txttouchpointCRSuffix.Size = New System.Drawing.Size(178, 20)
        Me.txttouchpointCRSuffix.TabIndex = 9
        '
        'lbltouchpointCRSuffix
        '
        Me.lbltouchpointCRSuffix.AutoSize = True
        Me.lbltouchpointCRSuffix.Location = New System.Drawing.Point(16, 100)
        Me.lbltouchpointCRSuffix.Name = "lbltouchpointCRSuffix"
        Me.lbltouchpointCRSuffix.Size = New System.Drawing.Size(111, 13)
        Me.lbltouchpointCRSuffix.TabIndex = 25
        Me.lbltouchpointCRSuffix.Text = "Touchpoint CR Suffix:"
        '
        'grpSecurity
        '
        Me.grpSecurity.Controls.Add(Me.lblAuthTokenSecret)
        Me.grpSecurity.Controls.Add(Me.lblForceRequestValidationKey)
        Me.grpSecurity.Controls.Add(Me.lblAuthToken)
        Me.grpSecurity.Controls.Add(Me.txtAuthToken)
        Me.grpSecurity.Controls.Add(Me.txtAuthTokenSecret)
        Me.grpSecurity.Controls.Add(Me.chkForceRequestValidation)
        Me.grpSecurity.Location = New System.Drawing.Point(12, 48)
        Me.grpSecurity.Name = "grpSecurity"
        Me.grpSecurity.Size = New System.Drawing.Size(593, 99)
        Me.grpSecurity.TabIndex = 40
        Me.grpSecurity.TabStop = False
        Me.grpSecurity.Text = "Securty Configuration"
        '
        'grpCustom
        '
        Me.grpCustom.Controls.Add(Me.cbotranName)
        Me.grpCustom.Controls.Add(Me.lbltranName)
        Me.grpCustom.Controls.Add(Me.cbopmtTimeStamp)
        Me.grpCustom.Controls.Add(Me.lblpmtTimeStamp)
        Me.grpCustom.Controls.Add(Me.nuddailyCutoff)
        Me.grpCustom.Controls.Add(Me.lbldailyCutoff)
        Me.grpCustom.Controls.Add(Me.cbosetTimeStamp)
        Me.grpCustom.Controls.Add(Me.lblsetTimeStamp)
        Me.grpCustom.Controls.Add(Me.txtdelimiter)
        Me.grpCustom.Controls.Add(Me.lbldelimiter)
        Me.grpCustom.Location = New System.Drawing.Point(12, 371)
        Me.grpCustom.Name = "grpCustom"
        Me.grpCustom.Size = New System.Drawing.Size(593, 171)
        Me.grpCustom.TabIndex = 44
        Me.grpCustom.TabStop = False
        Me.grpCustom.Text = "CustomInfo"
        '
        'cbotranName
        '
        Me.cbotranName.FormattingEnabled = True
        Me.cbotranName.Items.AddRange(New Object() {"TranNo", "TranID"})
        Me.cbotranName.Location = New System.Drawing.Point(243, 128)
        Me.cbotranName.Name = "cbotranName"
        Me.cbotranName.Size = New System.Drawing.Size(121, 21)
        Me.cbotranName.TabIndex = 15
        '
        'lbltranName
        '
        Me.lbltranName.AutoSize = True
        Me.lbltranName.Location = New System.Drawing.Point(16, 131)
        Me.lbltranName.Name = "lbltranName"
        Me.lbltranName.Size = New System.Drawing.Size(63, 13)
        Me.lbltranName.TabIndex = 8
        Me.lbltranName.Text = "Tran Name:"
        '
        'cbopmtTimeStamp
        '
        Me.cbopmtTimeStamp.FormattingEnabled = True
        Me.cbopmtTimeStamp.Items.AddRange(New Object() {"SHORT", "FULL"})
        Me.cbopmtTimeStamp.Location = New System.Drawing.Point(243, 102)
        Me.cbopmtTimeStamp.Name = "cbopmtTimeStamp"
        Me.cbopmtTimeStamp.Size = New System.Drawing.Size(121, 21)
        Me.cbopmtTimeStamp.TabIndex = 14
        '
        'lblpmtTimeStamp
        '
        Me.lblpmtTimeStamp.AutoSize = True
        Me.lblpmtTimeStamp.Location = New System.Drawing.Point(16, 105)
        Me.lblpmtTimeStamp.Name = "lblpmtTimeStamp"
        Me.lblpmtTimeStamp.Size = New System.Drawing.Size(110, 13)
        Me.lblpmtTimeStamp.TabIndex = 6
        Me.lblpmtTimeStamp.Text = "Payment Time Stamp:"
        '
        'nuddailyCutoff
        '
        Me.nuddailyCutoff.Location = New System.Drawing.Point(244, 77)
        Me.nuddailyCutoff.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nuddailyCutoff.Name = "nuddailyCutoff"
        Me.nuddailyCutoff.Size = New System.Drawing.Size(120, 20)
        Me.nuddailyCutoff.TabIndex = 13
        '
        'lbldailyCutoff
        '
        Me.lbldailyCutoff.AutoSize = True
        Me.lbldailyCutoff.Location = New System.Drawing.Point(16, 79)
        Me.lbldailyCutoff.Name = "lbldailyCutoff"
        Me.lbldailyCutoff.Size = New System.Drawing.Size(64, 13)
        Me.lbldailyCutoff.TabIndex = 4
        Me.lbldailyCutoff.Text = "Daily Cutoff:"
        '
        'cbosetTimeStamp
        '
        Me.cbosetTimeStamp.FormattingEnabled = True
        Me.cbosetTimeStamp.Items.AddRange(New Object() {"Daily", "Hourly", "Full", "None"})
        Me.cbosetTimeStamp.Location = New System.Drawing.Point(244, 50)
        Me.cbosetTimeStamp.Name = "cbosetTimeStamp"
        Me.cbosetTimeStamp.Size = New System.Drawing.Size(121, 21)
        Me.cbosetTimeStamp.TabIndex = 12
        '
        'lblsetTimeStamp
        '
        Me.lblsetTimeStamp.AutoSize = True
        Me.lblsetTimeStamp.Location = New System.Drawing.Point(16, 53)
        Me.lblsetTimeStamp.Name = "lblsetTimeStamp"
        Me.lblsetTimeStamp.Size = New System.Drawing.Size(66, 13)
        Me.lblsetTimeStamp.TabIndex = 2
        Me.lblsetTimeStamp.Text = "Time Stamp:"
        '
        'txtdelimiter
        '
        Me.txtdelimiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdelimiter.Location = New System.Drawing.Point(244, 11)
        Me.txtdelimiter.MaxLength = 1
        Me.txtdelimiter.Name = "txtdelimiter"
        Me.txtdelimiter.Size = New System.Drawing.Size(43, 30)
        Me.txtdelimiter.TabIndex = 11
        '
        'lbldelimiter
        '
        Me.lbldelimiter.AutoSize = True
        Me.lbldelimiter.Location = New System.Drawing.Point(16, 23)
        Me.lbldelimiter.Name = "lbldelimiter"
        Me.lbldelimiter.Size = New System.Drawing.Size(50, 13)
        Me.lbldelimiter.TabIndex = 0
        Me.lbldelimiter.Text = "Delimiter:"
        '
        'grpConnectionInfo
        '
        Me.grpConnectionInfo.Controls.Add(Me.grpEpicor)
        Me.grpConnectionInfo.Controls.Add(Me.txtConnectionString)
        Me.grpConnectionInfo.Controls.Add(Me.lblConnectionString)
        Me.grpConnectionInfo.Location = New System.Drawing.Point(12, 553)
        Me.grpConnectionInfo.Name = "grpConnectionInfo"
        Me.grpConnectionInfo.Size = New System.Drawing.Size(593, 237)
        Me.grpConnectionInfo.TabIndex = 45
        Me.grpConnectionInfo.TabStop = False
        Me.grpConnectionInfo.Text = "Connection Information"
        '
        'grpEpicor
        '
        Me.grpEpicor.Controls.Add(Me.chkEnableLogging)
        Me.grpEpicor.Controls.Add(Me.lblEnableLogging)
        Me.grpEpicor.Controls.Add(Me.txtKINETICCONNECTIONSTRING)
        Me.grpEpicor.Controls.Add(Me.lblKINETICCONNECTIONSTRING)
        Me.grpEpicor.Controls.Add(Me.chkKINETICCONNECTION)
        Me.grpEpicor.Controls.Add(Me.lblKINETICCONNECTION)
        Me.grpEpicor.Controls.Add(Me.txtCLIENTPATH)
        Me.grpEpicor.Controls.Add(Me.lblCLIENTPATH)
        Me.grpEpicor.Controls.Add(Me.txtCLIENTSYSCONFIGPATH)
        Me.grpEpicor.Controls.Add(Me.lblCLIENTSYSCONFIGPATH)
        Me.grpEpicor.Controls.Add(Me.txtDSN_EPICOR_PWD)
        Me.grpEpicor.Controls.Add(Me.lblDSN_EPICOR_UID)
        Me.grpEpicor.Controls.Add(Me.lblDSN_EPICOR_PWD)
        Me.grpEpicor.Controls.Add(Me.txtDSN_EPICOR_UID)
        Me.grpEpicor.Location = New System.Drawing.Point(11, 39)
        Me.grpEpicor.Name = "grpEpicor"
        Me.grpEpicor.Size = New System.Drawing.Size(576, 188)
        Me.grpEpicor.TabIndex = 6
        Me.grpEpicor.TabStop = False
        Me.grpEpicor.Text = "Epicor/Kinetic"
        '
        'chkEnableLogging
        '
        Me.chkEnableLogging.AutoSize = True
        Me.chkEnableLogging.Location = New System.Drawing.Point(232, 164)
        Me.chkEnableLogging.Name = "chkEnableLogging"
        Me.chkEnableLogging.Size = New System.Drawing.Size(15, 14)
        Me.chkEnableLogging.TabIndex = 23
        Me.chkEnableLogging.UseVisualStyleBackColor = True
        '
        'lblEnableLogging
        '
        Me.lblEnableLogging.AutoSize = True
        Me.lblEnableLogging.Location = New System.Drawing.Point(16, 164)
        Me.lblEnableLogging.Name = "lblEnableLogging"
        Me.lblEnableLogging.Size = New System.Drawing.Size(84, 13)
        Me.lblEnableLogging.TabIndex = 14
        Me.lblEnableLogging.Text = "Enable Logging:"
        '
        'txtKINETICCONNECTIONSTRING
        '
        Me.txtKINETICCONNECTIONSTRING.Location = New System.Drawing.Point(233, 137)
        Me.txtKINETICCONNECTIONSTRING.Name = "txtKINETICCONNECTIONSTRING"
        Me.txtKINETICCONNECTIONSTRING.Size = New System.Drawing.Size(343, 20)
        Me.txtKINETICCONNECTIONSTRING.TabIndex = 22
        '
        'lblKINETICCONNECTIONSTRING
        '
        Me.lblKINETICCONNECTIONSTRING.AutoSize = True
        Me.lblKINETICCONNECTIONSTRING.Location = New System.Drawing.Point(16, 140)
        Me.lblKINETICCONNECTIONSTRING.Name = "lblKINETICCONNECTIONSTRING"
        Me.lblKINETICCONNECTIONSTRING.Size = New System.Drawing.Size(160, 13)
        Me.lblKINETICCONNECTIONSTRING.TabIndex = 12
        Me.lblKINETICCONNECTIONSTRING.Text = "Kinetic SAAS Connection String:"
        '
        'chkKINETICCONNECTION
        '
        Me.chkKINETICCONNECTION.AutoSize = True
        Me.chkKINETICCONNECTION.Location = New System.Drawing.Point(232, 116)
        Me.chkKINETICCONNECTION.Name = "chkKINETICCONNECTION"
        Me.chkKINETICCONNECTION.Size = New System.Drawing.Size(15, 14)
        Me.chkKINETICCONNECTION.TabIndex = 21
        Me.chkKINETICCONNECTION.UseVisualStyleBackColor = True
        '
        'lblKINETICCONNECTION
        '
        Me.lblKINETICCONNECTION.AutoSize = True
        Me.lblKINETICCONNECTION.Location = New System.Drawing.Point(16, 116)
        Me.lblKINETICCONNECTION.Name = "lblKINETICCONNECTION"
        Me.lblKINETICCONNECTION.Size = New System.Drawing.Size(133, 13)
        Me.lblKINETICCONNECTION.TabIndex = 10
        Me.lblKINETICCONNECTION.Text = "Kinetic SAAS Connection?"
        '
        'txtCLIENTPATH
        '
        Me.txtCLIENTPATH.Location = New System.Drawing.Point(232, 89)
        Me.txtCLIENTPATH.Name = "txtCLIENTPATH"
        Me.txtCLIENTPATH.Size = New System.Drawing.Size(336, 20)
        Me.txtCLIENTPATH.TabIndex = 20
        '
        'lblCLIENTPATH
        '
        Me.lblCLIENTPATH.AutoSize = True
        Me.lblCLIENTPATH.Location = New System.Drawing.Point(16, 92)
        Me.lblCLIENTPATH.Name = "lblCLIENTPATH"
        Me.lblCLIENTPATH.Size = New System.Drawing.Size(61, 13)
        Me.lblCLIENTPATH.TabIndex = 8
        Me.lblCLIENTPATH.Text = "Client Path:"
        '
        'txtCLIENTSYSCONFIGPATH
        '
        Me.txtCLIENTSYSCONFIGPATH.Location = New System.Drawing.Point(233, 65)
        Me.txtCLIENTSYSCONFIGPATH.Name = "txtCLIENTSYSCONFIGPATH"
        Me.txtCLIENTSYSCONFIGPATH.Size = New System.Drawing.Size(335, 20)
        Me.txtCLIENTSYSCONFIGPATH.TabIndex = 19
        '
        'lblCLIENTSYSCONFIGPATH
        '
        Me.lblCLIENTSYSCONFIGPATH.AutoSize = True
        Me.lblCLIENTSYSCONFIGPATH.Location = New System.Drawing.Point(16, 68)
        Me.lblCLIENTSYSCONFIGPATH.Name = "lblCLIENTSYSCONFIGPATH"
        Me.lblCLIENTSYSCONFIGPATH.Size = New System.Drawing.Size(117, 13)
        Me.lblCLIENTSYSCONFIGPATH.TabIndex = 6
        Me.lblCLIENTSYSCONFIGPATH.Text = "SYSCONFIG and Path:"
        '
        'txtDSN_EPICOR_PWD
        '
        Me.txtDSN_EPICOR_PWD.Location = New System.Drawing.Point(234, 41)
        Me.txtDSN_EPICOR_PWD.Name = "txtDSN_EPICOR_PWD"
        Me.txtDSN_EPICOR_PWD.Size = New System.Drawing.Size(336, 20)
        Me.txtDSN_EPICOR_PWD.TabIndex = 18
        '
        'lblDSN_EPICOR_UID
        '
        Me.lblDSN_EPICOR_UID.AutoSize = True
        Me.lblDSN_EPICOR_UID.Location = New System.Drawing.Point(16, 20)
        Me.lblDSN_EPICOR_UID.Name = "lblDSN_EPICOR_UID"
        Me.lblDSN_EPICOR_UID.Size = New System.Drawing.Size(79, 13)
        Me.lblDSN_EPICOR_UID.TabIndex = 2
        Me.lblDSN_EPICOR_UID.Text = "Epicor User ID:"
        '
        'lblDSN_EPICOR_PWD
        '
        Me.lblDSN_EPICOR_PWD.AutoSize = True
        Me.lblDSN_EPICOR_PWD.Location = New System.Drawing.Point(16, 44)
        Me.lblDSN_EPICOR_PWD.Name = "lblDSN_EPICOR_PWD"
        Me.lblDSN_EPICOR_PWD.Size = New System.Drawing.Size(89, 13)
        Me.lblDSN_EPICOR_PWD.TabIndex = 4
        Me.lblDSN_EPICOR_PWD.Text = "Epicor Password:"
        '
        'txtDSN_EPICOR_UID
        '
        Me.txtDSN_EPICOR_UID.Location = New System.Drawing.Point(234, 17)
        Me.txtDSN_EPICOR_UID.Name = "txtDSN_EPICOR_UID"
        Me.txtDSN_EPICOR_UID.Size = New System.Drawing.Size(336, 20)
        Me.txtDSN_EPICOR_UID.TabIndex = 17
        '
        'txtConnectionString
        '
        Me.txtConnectionString.Location = New System.Drawing.Point(243, 13)
        Me.txtConnectionString.Name = "txtConnectionString"
        Me.txtConnectionString.Size = New System.Drawing.Size(344, 20)
        Me.txtConnectionString.TabIndex = 16
        '
        'lblConnectionString
        '
        Me.lblConnectionString.AutoSize = True
        Me.lblConnectionString.Location = New System.Drawing.Point(16, 16)
        Me.lblConnectionString.Name = "lblConnectionString"
        Me.lblConnectionString.Size = New System.Drawing.Size(208, 13)
        Me.lblConnectionString.TabIndex = 0
        Me.lblConnectionString.Text = "Connection String: (SQL Export Type Only)"
        '
        'ValnoTixForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(617, 804)
        Me.Controls.Add(Me.grpConnectionInfo)
        Me.Controls.Add(Me.grpCustom)
        Me.Controls.Add(Me.grpSecurity)
        Me.Controls.Add(Me.grpCSVInfo)
        Me.Controls.Add(Me.chkCreateLineForUnappliedAmt)
        Me.Controls.Add(Me.lblCreateLineForUnappliedAmt)
        Me.Controls.Add(Me.cboexportType)
        Me.Controls.Add(Me.lblexportType)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.lblConfigurationText)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ValnoTixForm"
        Me.Text = "Anytime Collect Sync License"
        Me.TopMost = True
        Me.grpCSVInfo.ResumeLayout(False)
        Me.grpCSVInfo.PerformLayout()
        Me.grpSecurity.ResumeLayout(False)
        Me.grpSecurity.PerformLayout()
        Me.grpCustom.ResumeLayout(False)
        Me.grpCustom.PerformLayout()
        CType(Me.nuddailyCutoff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConnectionInfo.ResumeLayout(False)
        Me.grpConnectionInfo.PerformLayout()
        Me.grpEpicor.ResumeLayout(False)
        Me.grpEpicor.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtAuthToken As TextBox
    Friend WithEvents lblAuthToken As Label
    Friend WithEvents lblForceRequestValidationKey As Label
    Friend WithEvents cmdSave As Button
    Friend WithEvents lblConfigurationText As Label
    Friend WithEvents lblAuthTokenSecret As Label
    Friend WithEvents txtAuthTokenSecret As TextBox
    Friend WithEvents chkForceRequestValidation As CheckBox
    Friend WithEvents lblexportType As Label
    Friend WithEvents cboexportType As ComboBox
    Friend WithEvents lblCreateLineForUnappliedAmt As Label
    Friend WithEvents chkCreateLineForUnappliedAmt As CheckBox
    Friend WithEvents lbloutfilePath As Label
    Friend WithEvents txtoutfilePath As TextBox
    Friend WithEvents lbloutfilePrefix As Label
    Friend WithEvents txtoutfilePrefix As TextBox
    Friend WithEvents lbloutfileSuffix As Label
    Friend WithEvents txtoutfileSuffix As TextBox
    Friend WithEvents grpCSVInfo As System.Windows.Forms.GroupBox
    Friend WithEvents txttouchpointApplSuffix As System.Windows.Forms.TextBox
    Friend WithEvents lbltouchpointApplSuffix As System.Windows.Forms.Label
    Friend WithEvents txttouchpointCRSuffix As System.Windows.Forms.TextBox
    Friend WithEvents lbltouchpointCRSuffix As System.Windows.Forms.Label
    Friend WithEvents grpSecurity As System.Windows.Forms.GroupBox
    Friend WithEvents grpCustom As System.Windows.Forms.GroupBox
    Friend WithEvents lbldailyCutoff As System.Windows.Forms.Label
    Friend WithEvents cbosetTimeStamp As System.Windows.Forms.ComboBox
    Friend WithEvents lblsetTimeStamp As System.Windows.Forms.Label
    Friend WithEvents txtdelimiter As System.Windows.Forms.TextBox
    Friend WithEvents lbldelimiter As System.Windows.Forms.Label
    Friend WithEvents cbopmtTimeStamp As System.Windows.Forms.ComboBox
    Friend WithEvents lblpmtTimeStamp As System.Windows.Forms.Label
    Friend WithEvents nuddailyCutoff As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbotranName As System.Windows.Forms.ComboBox
    Friend WithEvents lbltranName As System.Windows.Forms.Label
    Friend WithEvents grpConnectionInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lblDSN_EPICOR_PWD As System.Windows.Forms.Label
    Friend WithEvents txtDSN_EPICOR_UID As System.Windows.Forms.TextBox
    Friend WithEvents lblDSN_EPICOR_UID As System.Windows.Forms.Label
    Friend WithEvents txtConnectionString As System.Windows.Forms.TextBox
    Friend WithEvents lblConnectionString As System.Windows.Forms.Label
    Friend WithEvents grpEpicor As System.Windows.Forms.GroupBox
    Friend WithEvents chkEnableLogging As System.Windows.Forms.CheckBox
    Friend WithEvents lblEnableLogging As System.Windows.Forms.Label
    Friend WithEvents txtKINETICCONNECTIONSTRING As System.Windows.Forms.TextBox
    Friend WithEvents lblKINETICCONNECTIONSTRING As System.Windows.Forms.Label
    Friend WithEvents chkKINETICCONNECTION As System.Windows.Forms.CheckBox
    Friend WithEvents lblKINETICCONNECTION As System.Windows.Forms.Label
    Friend WithEvents txtCLIENTPATH As System.Windows.Forms.TextBox
    Friend WithEvents lblCLIENTPATH As System.Windows.Forms.Label
    Friend WithEvents txtCLIENTSYSCONFIGPATH As System.Windows.Forms.TextBox
    Friend WithEvents lblCLIENTSYSCONFIGPATH As System.Windows.Forms.Label
    Friend WithEvents txtDSN_EPICOR_PWD As System.Windows.Forms.TextBox
End Class
