<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Anmeldung
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Anmeldung))
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Datenbank und Zugangsdaten für den erstmaligen Gebrauch einrichten.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Datenbank erstellen, einrichten und laden.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Testverbindung herstellen, um die Anmeldedaten zu prüfen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.checkAce12 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.UltraButton4 = New Infragistics.Win.Misc.UltraButton()
        Me.dbPfadAcc = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Srv = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraButton3 = New Infragistics.Win.Misc.UltraButton()
        Me.User = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.dbName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.PWD = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LabelAppVersion = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblHead = New Infragistics.Win.Misc.UltraLabel()
        Me.UltralblInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdGoMsSQL = New Infragistics.Win.Misc.UltraButton()
        Me.DBMode = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmdBackMsSQL = New Infragistics.Win.Misc.UltraButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.SdsHelpButton1 = New sdsHelpButton()
        Me.cmdMsDB = New Infragistics.Win.Misc.UltraButton()
        Me.cmdMsUser = New Infragistics.Win.Misc.UltraButton()
        Me.cmdMsTest = New Infragistics.Win.Misc.UltraButton()
        Me.msUserPWD = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.msUser = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.msSrv = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.msAdmin = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.msDbName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.msAdminPWD = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ImageList32 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.Anmeldung_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._Anmeldung_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Anmeldung_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Anmeldung_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Anmeldung_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.checkAce12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbPfadAcc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.Srv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.User, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PWD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.DBMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.msUserPWD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.msUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.msSrv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.msAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.msDbName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.msAdminPWD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Anmeldung_Fill_Panel.ClientArea.SuspendLayout()
        Me.Anmeldung_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.checkAce12)
        Me.UltraTabPageControl5.Controls.Add(Me.Label7)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton4)
        Me.UltraTabPageControl5.Controls.Add(Me.dbPfadAcc)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(498, 166)
        '
        'checkAce12
        '
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.checkAce12.Appearance = Appearance10
        Me.checkAce12.AutoSize = True
        Me.checkAce12.BackColor = System.Drawing.Color.Transparent
        Me.checkAce12.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkAce12.Location = New System.Drawing.Point(72, 122)
        Me.checkAce12.Name = "checkAce12"
        Me.checkAce12.Size = New System.Drawing.Size(197, 17)
        Me.checkAce12.TabIndex = 25
        Me.checkAce12.Text = "x64 kompatible Version verwenden"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(69, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 16)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Datenbankdatei:"
        '
        'UltraButton4
        '
        Me.UltraButton4.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.UltraButton4.Location = New System.Drawing.Point(408, 49)
        Me.UltraButton4.Name = "UltraButton4"
        Me.UltraButton4.Size = New System.Drawing.Size(25, 22)
        Me.UltraButton4.TabIndex = 6
        Me.UltraButton4.Text = "..."
        '
        'dbPfadAcc
        '
        Appearance3.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance3.BorderColor3DBase = System.Drawing.Color.SteelBlue
        Me.dbPfadAcc.Appearance = Appearance3
        Me.dbPfadAcc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dbPfadAcc.Location = New System.Drawing.Point(72, 51)
        Me.dbPfadAcc.Multiline = True
        Me.dbPfadAcc.Name = "dbPfadAcc"
        Me.dbPfadAcc.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.dbPfadAcc.Size = New System.Drawing.Size(328, 56)
        Me.dbPfadAcc.TabIndex = 5
        Me.dbPfadAcc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Label1)
        Me.UltraTabPageControl6.Controls.Add(Me.Label2)
        Me.UltraTabPageControl6.Controls.Add(Me.Label3)
        Me.UltraTabPageControl6.Controls.Add(Me.Label5)
        Me.UltraTabPageControl6.Controls.Add(Me.Srv)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraButton3)
        Me.UltraTabPageControl6.Controls.Add(Me.User)
        Me.UltraTabPageControl6.Controls.Add(Me.dbName)
        Me.UltraTabPageControl6.Controls.Add(Me.PWD)
        Me.UltraTabPageControl6.Controls.Add(Me.Label4)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(498, 166)
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(33, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Server:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(33, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Anmeldename:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(33, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Server-Passwort:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(316, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 16)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Serververbindung testen:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Srv
        '
        Appearance16.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance16.BorderColor3DBase = System.Drawing.Color.SteelBlue
        Me.Srv.Appearance = Appearance16
        Me.Srv.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Srv.Location = New System.Drawing.Point(145, 23)
        Me.Srv.Name = "Srv"
        Me.Srv.Size = New System.Drawing.Size(163, 19)
        Me.Srv.TabIndex = 0
        '
        'UltraButton3
        '
        Me.UltraButton3.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.UltraButton3.Location = New System.Drawing.Point(348, 90)
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.Size = New System.Drawing.Size(96, 24)
        Me.UltraButton3.TabIndex = 4
        Me.UltraButton3.Text = "Verbinden ..."
        '
        'User
        '
        Appearance17.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance17.BorderColor3DBase = System.Drawing.Color.SteelBlue
        Me.User.Appearance = Appearance17
        Me.User.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.User.Location = New System.Drawing.Point(145, 71)
        Me.User.Name = "User"
        Me.User.Size = New System.Drawing.Size(163, 19)
        Me.User.TabIndex = 2
        '
        'dbName
        '
        Appearance18.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance18.BorderColor3DBase = System.Drawing.Color.SteelBlue
        Me.dbName.Appearance = Appearance18
        Me.dbName.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dbName.Location = New System.Drawing.Point(145, 47)
        Me.dbName.Name = "dbName"
        Me.dbName.Size = New System.Drawing.Size(163, 19)
        Me.dbName.TabIndex = 1
        Me.dbName.Text = "ElroVio"
        '
        'PWD
        '
        Appearance19.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance19.BorderColor3DBase = System.Drawing.Color.SteelBlue
        Me.PWD.Appearance = Appearance19
        Me.PWD.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.PWD.Location = New System.Drawing.Point(145, 95)
        Me.PWD.MaxLength = 50
        Me.PWD.Name = "PWD"
        Me.PWD.PasswordChar = "*"c
        Me.PWD.Size = New System.Drawing.Size(163, 19)
        Me.PWD.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(33, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Datenbank:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.LabelAppVersion)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraProgressBar1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraPanel1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltralblInfo)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(498, 378)
        '
        'LabelAppVersion
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.Name = "Verdana"
        Appearance23.FontData.SizeInPoints = 11.0!
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextHAlignAsString = "Center"
        Me.LabelAppVersion.Appearance = Appearance23
        Me.LabelAppVersion.AutoSize = True
        Me.LabelAppVersion.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelAppVersion.Location = New System.Drawing.Point(0, 94)
        Me.LabelAppVersion.Name = "LabelAppVersion"
        Me.LabelAppVersion.Size = New System.Drawing.Size(498, 20)
        Me.LabelAppVersion.TabIndex = 13
        Me.LabelAppVersion.Text = "Single Version"
        Me.LabelAppVersion.Visible = False
        '
        'UltraProgressBar1
        '
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.UltraProgressBar1.Appearance = Appearance26
        Me.UltraProgressBar1.BorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Appearance25.BackColor = System.Drawing.Color.ForestGreen
        Appearance25.BackColor2 = System.Drawing.Color.GreenYellow
        Appearance25.BackGradientStyle = CType(3, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance25
        Me.UltraProgressBar1.Location = New System.Drawing.Point(112, 281)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(288, 8)
        Me.UltraProgressBar1.Step = 1
        Me.UltraProgressBar1.Style = CType(0, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.UltraProgressBar1.TabIndex = 15
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.TextVisible = False
        Me.UltraProgressBar1.UseAppStyling = False
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 65
        '
        'UltraLabel1
        '
        Appearance2.AlphaLevel = CType(180, Short)
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.TextHAlignAsString = "Center"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 337)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(0, 7)
        Me.UltraLabel1.Size = New System.Drawing.Size(498, 41)
        Me.UltraLabel1.TabIndex = 14
        Me.UltraLabel1.Text = "Rechnungsprogramm - Software von Beispielhaus"
        Me.UltraLabel1.UseAppStyling = False
        '
        'UltraPanel1
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel5)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lblHead)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(498, 94)
        Me.UltraPanel1.TabIndex = 12
        '
        'UltraLabel5
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Bottom"
        Me.UltraLabel5.Appearance = Appearance9
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel5.ImageSize = New System.Drawing.Size(40, 40)
        Me.UltraLabel5.Location = New System.Drawing.Point(365, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(0, 5)
        Me.UltraLabel5.Size = New System.Drawing.Size(133, 94)
        Me.UltraLabel5.TabIndex = 2
        Me.UltraLabel5.Text = "Beispielhaus"
        '
        'lblHead
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.ItalicAsString = "False"
        Appearance24.FontData.Name = "Verdana"
        Appearance24.FontData.SizeInPoints = 20.0!
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Appearance24.TextHAlignAsString = "Center"
        Appearance24.TextVAlignAsString = "Bottom"
        Me.lblHead.Appearance = Appearance24
        Me.lblHead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHead.ImageSize = New System.Drawing.Size(48, 48)
        Me.lblHead.Location = New System.Drawing.Point(0, 0)
        Me.lblHead.Name = "lblHead"
        Me.lblHead.Padding = New System.Drawing.Size(30, 10)
        Me.lblHead.Size = New System.Drawing.Size(498, 94)
        Me.lblHead.TabIndex = 11
        Me.lblHead.Text = "EuroMaster"
        '
        'UltralblInfo
        '
        Appearance12.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance12.TextHAlignAsString = "Left"
        Me.UltralblInfo.Appearance = Appearance12
        Me.UltralblInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltralblInfo.Location = New System.Drawing.Point(112, 261)
        Me.UltralblInfo.Name = "UltralblInfo"
        Me.UltralblInfo.Size = New System.Drawing.Size(249, 14)
        Me.UltralblInfo.TabIndex = 4
        Me.UltralblInfo.Text = "Fortschrittsanzeige"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.cmdGoMsSQL)
        Me.UltraTabPageControl2.Controls.Add(Me.DBMode)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraTabControl2)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(498, 378)
        '
        'cmdGoMsSQL
        '
        Me.cmdGoMsSQL.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cmdGoMsSQL.Location = New System.Drawing.Point(377, 87)
        Me.cmdGoMsSQL.Name = "cmdGoMsSQL"
        Me.cmdGoMsSQL.Size = New System.Drawing.Size(96, 24)
        Me.cmdGoMsSQL.TabIndex = 33
        Me.cmdGoMsSQL.TabStop = False
        Me.cmdGoMsSQL.Text = ">> Einrichten"
        UltraToolTipInfo1.ToolTipText = "Datenbank und Zugangsdaten für den erstmaligen Gebrauch einrichten."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdGoMsSQL, UltraToolTipInfo1)
        Me.cmdGoMsSQL.Visible = False
        '
        'DBMode
        '
        Appearance14.FontData.SizeInPoints = 10.0!
        Appearance14.ForeColor = System.Drawing.Color.DimGray
        Me.DBMode.Appearance = Appearance14
        Me.DBMode.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.DBMode.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        ValueListItem1.DataValue = CType(1, Short)
        ValueListItem1.DisplayText = "Microsoft Access Datenbank verwenden"
        ValueListItem2.DataValue = CType(3, Short)
        ValueListItem2.DisplayText = "Microsoft SQL Server verwenden"
        ValueListItem3.DataValue = CType(2, Short)
        ValueListItem3.DisplayText = "MySQL Server verwenden"
        Me.DBMode.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.DBMode.Location = New System.Drawing.Point(41, 87)
        Me.DBMode.Name = "DBMode"
        Me.DBMode.Size = New System.Drawing.Size(288, 24)
        Me.DBMode.TabIndex = 41
        Me.DBMode.Text = "Microsoft Access Datenbank verwenden"
        Me.DBMode.UseAppStyling = False
        Me.DBMode.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl2
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl2.Appearance = Appearance1
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 164)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(498, 166)
        Me.UltraTabControl2.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl2.TabIndex = 40
        UltraTab5.Key = "msac"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "tab1"
        UltraTab6.Key = "srv"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "tab2"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6})
        Me.UltraTabControl2.UseAppStyling = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(498, 166)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(239, 239, 239)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.UltraButton2)
        Me.Panel1.Controls.Add(Me.UltraButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 330)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(498, 48)
        Me.Panel1.TabIndex = 39
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(498, 1)
        Me.Label6.TabIndex = 39
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UltraButton2
        '
        Me.UltraButton2.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.UltraButton2.Location = New System.Drawing.Point(312, 12)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(88, 26)
        Me.UltraButton2.TabIndex = 0
        Me.UltraButton2.Text = "Abbrechen"
        '
        'UltraButton1
        '
        Me.UltraButton1.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.UltraButton1.Location = New System.Drawing.Point(400, 12)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(88, 26)
        Me.UltraButton1.TabIndex = 1
        Me.UltraButton1.Text = "OK"
        '
        'UltraLabel4
        '
        Appearance30.BackColor = System.Drawing.Color.Azure
        Appearance30.BackColor2 = System.Drawing.Color.DarkSeaGreen
        Appearance30.BackGradientStyle = CType(3, Infragistics.Win.GradientStyle)
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.FontData.SizeInPoints = 16.0!
        Appearance30.ForeColor = System.Drawing.Color.LightSlateGray
        Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance30
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel4.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(12, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(498, 48)
        Me.UltraLabel4.TabIndex = 37
        Me.UltraLabel4.Text = "Datenbank-Verbindung"
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl3.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl3.Controls.Add(Me.Label15)
        Me.UltraTabPageControl3.Controls.Add(Me.SdsHelpButton1)
        Me.UltraTabPageControl3.Controls.Add(Me.cmdMsDB)
        Me.UltraTabPageControl3.Controls.Add(Me.cmdMsUser)
        Me.UltraTabPageControl3.Controls.Add(Me.cmdMsTest)
        Me.UltraTabPageControl3.Controls.Add(Me.msUserPWD)
        Me.UltraTabPageControl3.Controls.Add(Me.Label14)
        Me.UltraTabPageControl3.Controls.Add(Me.msUser)
        Me.UltraTabPageControl3.Controls.Add(Me.Label13)
        Me.UltraTabPageControl3.Controls.Add(Me.Label11)
        Me.UltraTabPageControl3.Controls.Add(Me.Label8)
        Me.UltraTabPageControl3.Controls.Add(Me.Label9)
        Me.UltraTabPageControl3.Controls.Add(Me.Label10)
        Me.UltraTabPageControl3.Controls.Add(Me.msSrv)
        Me.UltraTabPageControl3.Controls.Add(Me.msAdmin)
        Me.UltraTabPageControl3.Controls.Add(Me.msDbName)
        Me.UltraTabPageControl3.Controls.Add(Me.msAdminPWD)
        Me.UltraTabPageControl3.Controls.Add(Me.Label12)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(498, 378)
        '
        'UltraLabel8
        '
        Appearance38.AlphaLevel = CType(130, Short)
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.ForeColor = System.Drawing.Color.RoyalBlue
        Appearance38.ImageAlpha = Infragistics.Win.Alpha.Opaque
        Appearance38.ImageBackground = CType(resources.GetObject("Appearance38.ImageBackground"), System.Drawing.Image)
        Appearance38.TextHAlignAsString = "Center"
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance38
        Me.UltraLabel8.Location = New System.Drawing.Point(19, 260)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(28, 28)
        Me.UltraLabel8.TabIndex = 65
        Me.UltraLabel8.Text = "3."
        Me.UltraLabel8.UseAppStyling = False
        Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance40.AlphaLevel = CType(130, Short)
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.ForeColor = System.Drawing.Color.RoyalBlue
        Appearance40.ImageAlpha = Infragistics.Win.Alpha.Opaque
        Appearance40.ImageBackground = CType(resources.GetObject("Appearance40.ImageBackground"), System.Drawing.Image)
        Appearance40.TextHAlignAsString = "Center"
        Appearance40.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance40
        Me.UltraLabel7.Location = New System.Drawing.Point(19, 196)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(28, 28)
        Me.UltraLabel7.TabIndex = 64
        Me.UltraLabel7.Text = "2."
        Me.UltraLabel7.UseAppStyling = False
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance39.AlphaLevel = CType(130, Short)
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.RoyalBlue
        Appearance39.ImageAlpha = Infragistics.Win.Alpha.Opaque
        Appearance39.ImageBackground = CType(resources.GetObject("Appearance39.ImageBackground"), System.Drawing.Image)
        Appearance39.TextHAlignAsString = "Center"
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance39
        Me.UltraLabel3.Location = New System.Drawing.Point(19, 111)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(28, 28)
        Me.UltraLabel3.TabIndex = 62
        Me.UltraLabel3.Text = "1."
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(235, 235, 235)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.cmdBackMsSQL)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 330)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(498, 48)
        Me.Panel2.TabIndex = 58
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(498, 1)
        Me.Label16.TabIndex = 39
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdBackMsSQL
        '
        Me.cmdBackMsSQL.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cmdBackMsSQL.Location = New System.Drawing.Point(395, 12)
        Me.cmdBackMsSQL.Name = "cmdBackMsSQL"
        Me.cmdBackMsSQL.Size = New System.Drawing.Size(96, 24)
        Me.cmdBackMsSQL.TabIndex = 39
        Me.cmdBackMsSQL.TabStop = False
        Me.cmdBackMsSQL.Text = "Zurück"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(323, 136)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(135, 16)
        Me.Label15.TabIndex = 57
        Me.Label15.Text = "Serververbindung testen:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SdsHelpButton1
        '
        Me.SdsHelpButton1.BackColor = System.Drawing.Color.Transparent
        Me.SdsHelpButton1.ExtendedHelpCaption = "MS SQL Server-Datenbank einrichten"
        Me.SdsHelpButton1.ExtendedHelpCaptionImage = 0
        Me.SdsHelpButton1.HelpButtonCaption = "?"
        Me.SdsHelpButton1.HelpImage = 0
        Me.SdsHelpButton1.HelpInfo = "Hilfe und Informationen anzeigen"
        Me.SdsHelpButton1.HelpText = "InfoText"
        Me.SdsHelpButton1.HelpUseButton = False
        Me.SdsHelpButton1.HelpUseHotTracking = True
        Me.SdsHelpButton1.HelpUseSimple = False
        Me.SdsHelpButton1.Location = New System.Drawing.Point(455, 60)
        Me.SdsHelpButton1.Name = "SdsHelpButton1"
        Me.SdsHelpButton1.Padding = New System.Windows.Forms.Padding(1)
        Me.SdsHelpButton1.Size = New System.Drawing.Size(24, 24)
        Me.SdsHelpButton1.TabIndex = 56
        Me.SdsHelpButton1.TabStop = False
        Me.SdsHelpButton1.useHelpClickAction = False
        '
        'cmdMsDB
        '
        Me.cmdMsDB.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cmdMsDB.Location = New System.Drawing.Point(345, 264)
        Me.cmdMsDB.Name = "cmdMsDB"
        Me.cmdMsDB.Size = New System.Drawing.Size(113, 24)
        Me.cmdMsDB.TabIndex = 55
        Me.cmdMsDB.TabStop = False
        Me.cmdMsDB.Text = "DB erstellen"
        UltraToolTipInfo2.ToolTipText = "Datenbank erstellen, einrichten und laden."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdMsDB, UltraToolTipInfo2)
        '
        'cmdMsUser
        '
        Me.cmdMsUser.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cmdMsUser.Location = New System.Drawing.Point(345, 222)
        Me.cmdMsUser.Name = "cmdMsUser"
        Me.cmdMsUser.Size = New System.Drawing.Size(113, 24)
        Me.cmdMsUser.TabIndex = 54
        Me.cmdMsUser.TabStop = False
        Me.cmdMsUser.Text = "Benutzer anlegen"
        '
        'cmdMsTest
        '
        Me.cmdMsTest.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cmdMsTest.Location = New System.Drawing.Point(345, 161)
        Me.cmdMsTest.Name = "cmdMsTest"
        Me.cmdMsTest.Size = New System.Drawing.Size(113, 24)
        Me.cmdMsTest.TabIndex = 53
        Me.cmdMsTest.TabStop = False
        Me.cmdMsTest.Text = "Verbinden ..."
        UltraToolTipInfo3.ToolTipText = "Testverbindung herstellen, um die Anmeldedaten zu prüfen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdMsTest, UltraToolTipInfo3)
        '
        'msUserPWD
        '
        Appearance4.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance4.BorderColor3DBase = System.Drawing.Color.SteelBlue
        Me.msUserPWD.Appearance = Appearance4
        Me.msUserPWD.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.msUserPWD.Location = New System.Drawing.Point(154, 230)
        Me.msUserPWD.Name = "msUserPWD"
        Me.msUserPWD.Size = New System.Drawing.Size(163, 19)
        Me.msUserPWD.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(46, 230)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 16)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "Passwort:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'msUser
        '
        Appearance20.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance20.BorderColor3DBase = System.Drawing.Color.SteelBlue
        Me.msUser.Appearance = Appearance20
        Me.msUser.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.msUser.Location = New System.Drawing.Point(154, 205)
        Me.msUser.Name = "msUser"
        Me.msUser.Size = New System.Drawing.Size(163, 19)
        Me.msUser.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(46, 205)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 16)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "Benutzerkonto:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 67)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(181, 17)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "Neue Datenbank einrichten"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(46, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Server:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(46, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 16)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Administrator"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(46, 169)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 16)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "Passwort:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'msSrv
        '
        Appearance7.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance7.BorderColor3DBase = System.Drawing.Color.SteelBlue
        Me.msSrv.Appearance = Appearance7
        Me.msSrv.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.msSrv.Location = New System.Drawing.Point(154, 120)
        Me.msSrv.Name = "msSrv"
        Me.msSrv.Size = New System.Drawing.Size(163, 19)
        Me.msSrv.TabIndex = 0
        '
        'msAdmin
        '
        Appearance6.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance6.BorderColor3DBase = System.Drawing.Color.SteelBlue
        Me.msAdmin.Appearance = Appearance6
        Me.msAdmin.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.msAdmin.Location = New System.Drawing.Point(154, 145)
        Me.msAdmin.Name = "msAdmin"
        Me.msAdmin.Size = New System.Drawing.Size(163, 19)
        Me.msAdmin.TabIndex = 1
        '
        'msDbName
        '
        Appearance21.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance21.BorderColor3DBase = System.Drawing.Color.SteelBlue
        Me.msDbName.Appearance = Appearance21
        Me.msDbName.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.msDbName.Location = New System.Drawing.Point(154, 269)
        Me.msDbName.Name = "msDbName"
        Me.msDbName.Size = New System.Drawing.Size(163, 19)
        Me.msDbName.TabIndex = 5
        '
        'msAdminPWD
        '
        Appearance5.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance5.BorderColor3DBase = System.Drawing.Color.SteelBlue
        Me.msAdminPWD.Appearance = Appearance5
        Me.msAdminPWD.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.msAdminPWD.Location = New System.Drawing.Point(154, 169)
        Me.msAdminPWD.MaxLength = 50
        Me.msAdminPWD.Name = "msAdminPWD"
        Me.msAdminPWD.PasswordChar = "*"c
        Me.msAdminPWD.Size = New System.Drawing.Size(163, 19)
        Me.msAdminPWD.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(46, 269)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 16)
        Me.Label12.TabIndex = 47
        Me.Label12.Text = "Datenbank-Name:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UltraLabel2
        '
        Appearance11.BackColor = System.Drawing.Color.Maroon
        Appearance11.BackColor2 = System.Drawing.Color.DarkBlue
        Appearance11.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.SizeInPoints = 16.0!
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance11
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(12, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(498, 48)
        Me.UltraLabel2.TabIndex = 38
        Me.UltraLabel2.Text = "Microsoft SQL Server"
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(498, 378)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.ImageList = Me.ImageList32
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(498, 378)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 1
        Appearance22.AlphaLevel = CType(75, Short)
        Appearance22.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance22.ImageBackground = CType(resources.GetObject("Appearance22.ImageBackground"), System.Drawing.Image)
        Appearance22.ImageBackgroundAlpha = Infragistics.Win.Alpha.Opaque
        Appearance22.ImageBackgroundStyle = CType(1, Infragistics.Win.ImageBackgroundStyle)
        UltraTab1.ClientAreaAppearance = Appearance22
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        Appearance13.BackColor = System.Drawing.Color.White
        UltraTab2.Appearance = Appearance13
        Appearance8.BackColor = System.Drawing.Color.White
        UltraTab2.ClientAreaAppearance = Appearance8
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Appearance15.BackColor = System.Drawing.Color.White
        UltraTab3.ClientAreaAppearance = Appearance15
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "tab3"
        Appearance27.BackColor = System.Drawing.Color.White
        UltraTab4.ClientAreaAppearance = Appearance27
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "tab4"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(498, 378)
        '
        'ImageList32
        '
        Me.ImageList32.ImageStream = CType(resources.GetObject("ImageList32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList32.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList32.Images.SetKeyName(0, "geriffelt_TOnline1.ico")
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraFormManager1.FormStyleSettings.Style = CType(8, Infragistics.Win.UltraWinForm.UltraFormStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Anmeldung_Fill_Panel
        '
        Me.Anmeldung_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.Anmeldung_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Anmeldung_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Anmeldung_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.Anmeldung_Fill_Panel.Name = "Anmeldung_Fill_Panel"
        Me.Anmeldung_Fill_Panel.Size = New System.Drawing.Size(498, 378)
        Me.Anmeldung_Fill_Panel.TabIndex = 0
        '
        '_Anmeldung_UltraFormManager_Dock_Area_Left
        '
        Me._Anmeldung_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Anmeldung_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._Anmeldung_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Anmeldung_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Anmeldung_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._Anmeldung_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._Anmeldung_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._Anmeldung_UltraFormManager_Dock_Area_Left.Name = "_Anmeldung_UltraFormManager_Dock_Area_Left"
        Me._Anmeldung_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 378)
        '
        '_Anmeldung_UltraFormManager_Dock_Area_Right
        '
        Me._Anmeldung_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Anmeldung_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._Anmeldung_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Anmeldung_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Anmeldung_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._Anmeldung_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._Anmeldung_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(506, 28)
        Me._Anmeldung_UltraFormManager_Dock_Area_Right.Name = "_Anmeldung_UltraFormManager_Dock_Area_Right"
        Me._Anmeldung_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 378)
        '
        '_Anmeldung_UltraFormManager_Dock_Area_Top
        '
        Me._Anmeldung_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Anmeldung_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._Anmeldung_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Anmeldung_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Anmeldung_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._Anmeldung_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Anmeldung_UltraFormManager_Dock_Area_Top.Name = "_Anmeldung_UltraFormManager_Dock_Area_Top"
        Me._Anmeldung_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(514, 28)
        '
        '_Anmeldung_UltraFormManager_Dock_Area_Bottom
        '
        Me._Anmeldung_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Anmeldung_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._Anmeldung_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Anmeldung_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Anmeldung_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._Anmeldung_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._Anmeldung_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 406)
        Me._Anmeldung_UltraFormManager_Dock_Area_Bottom.Name = "_Anmeldung_UltraFormManager_Dock_Area_Bottom"
        Me._Anmeldung_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(514, 8)
        '
        'Anmeldung
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(514, 414)
        Me.ControlBox = False
        Me.Controls.Add(Me.Anmeldung_Fill_Panel)
        Me.Controls.Add(Me._Anmeldung_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Anmeldung_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Anmeldung_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Anmeldung_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Anmeldung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anmeldung"
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.checkAce12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbPfadAcc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.Srv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.User, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PWD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.DBMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.msUserPWD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.msUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.msSrv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.msAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.msDbName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.msAdminPWD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Anmeldung_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Anmeldung_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltralblInfo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents User As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PWD As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents dbName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Srv As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraButton3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents UltraButton4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents dbPfadAcc As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ImageList32 As System.Windows.Forms.ImageList
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents DBMode As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdGoMsSQL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdBackMsSQL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents msSrv As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents msAdmin As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents msDbName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents msAdminPWD As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmdMsTest As Infragistics.Win.Misc.UltraButton
    Friend WithEvents msUserPWD As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents msUser As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmdMsUser As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdMsDB As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SdsHelpButton1 As sdsHelpButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Anmeldung_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Anmeldung_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _Anmeldung_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Anmeldung_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents LabelAppVersion As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblHead As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents checkAce12 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents _Anmeldung_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
End Class
