Imports System.Data.OleDb
Imports System.Security.AccessControl

''' <summary>
''' Program start and the objects the whole program shares: the connection of the main database,
''' the data objects, the open module forms, the main form and the message functions.
''' </summary>
Public Module Stg

    Public Const ProgrammName As String = "ElroVio"

#Region "Gemeinsame Objekte"
    ''' <summary>The main window (Faktura-Liste).</summary>
    Public frmL As FListe
    ''' <summary>The open module windows (Adressen, Kasse, ...), see openForm / closeForm.</summary>
    Public modForms As New List(Of Form)
    ''' <summary>The open document containers.</summary>
    Public FMDIForms As New List(Of FMDI)

    Public cdFaktura As clsFakturaBaseData
    Public cdPreislisten As clsDataPreislisten
    Public cdArtikel As clsDataOperator
    Public cdArchiv As clsDataTask
    Public MailTransfer As priveVio.drabetroMail.drabetroMailSender

    ''' <summary>
    ''' The licensed features. Until modActivation.checkAppLC accepts a licence it is the test
    ''' version, and the main window stays locked.
    ''' </summary>
    Public AppFeatures As New sdsFakturaModule

    Public Language As New clsLanguage

    ''' <summary>Sum of the open items (shown in the OP info of the ribbon).</summary>
    Public GesamtOP As Double = 0
    ''' <summary>Twips per pixel of the main window (set on paint).</summary>
    Public TwipsPerPixel As Double = 15

    Public icoBackgroundStripes As Image
    Public picOPT_checked As Image
    Public picOPT_unchecked As Image
    Public picOPT_Hotchecked As Image
    Public picOPT_Hotunchecked As Image
    Public picCh_checked As Image
    Public picCh_unchecked As Image
    Public pic_Off As Image
    Public pic_On As Image
    Public pic_Off_Red As Image
    Public pic_On_Green As Image
#End Region

#Region "Programmstart"
    ''' <summary>
    ''' The data folder the program runs with (source of the copy helpers after a change; dlgDataDIR moves it along).
    ''' </summary>
    Friend ActiveDataDirectory As String = ""
    Private WaitForMainForm As Boolean = False
    Private isEnding As Boolean = False

    ''' <summary>
    ''' Start: data folder (dlgDataDIR on the first start) → workstation settings CFG7.xml →
    ''' connection of the main database (Anmeldung when there is none or it fails) → main window
    ''' FListe; when it is shown: licence check (modActivation.checkAppLC, the record limit of the
    ''' test version) → data of the main window. Closing the main window ends the program
    ''' (FListe_FormClosed → endProgramm).
    ''' </summary>
    <STAThread()> _
    Public Sub Main()
        Try
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)

            ' Datenverzeichnis
            If Not checkApplicationDataDirectory() Then Exit Sub
            ActiveDataDirectory = DirectoryApplicationData()

            ' Arbeitsplatzeinstellungen
            CFG.Client = New CFG.clsClientConfiguration(ActiveDataDirectory)

            ' Hauptfenster und Datenobjekte
            frmL = New FListe
            cdFaktura = New clsFakturaBaseData
            MailTransfer = New priveVio.drabetroMail.drabetroMailSender

            ' Datenbankverbindung: on the first start (no settings yet) and when it fails, the
            ' connection dialog. Without a connection the main window opens without data.
            Dim connected As Boolean = False
            If Not CFG.Client.IsNew Then connected = startProgramm(frmL)
            If Not connected Then
                Dim frmSQLcon As New Anmeldung
                With frmSQLcon
                    .UltraTabControl1.SelectedTab = .UltraTabControl1.Tabs(1)
                    .readParameter()
                    If .ShowDialog() = DialogResult.OK Then CFG.Client.speichern()
                End With
            End If
            runOnMainFormShown()

            Application.Run(frmL)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.Critical, "Programmstart")
        End Try
    End Sub

    ''' <summary>
    ''' The data folder must be set and exist; otherwise dlgDataDIR asks for it. False when the
    ''' user gives none.
    ''' </summary>
    Private Function checkApplicationDataDirectory() As Boolean
        Try
            Dim dir As String = My.Settings.ClientDataDirectory
            If Not String.IsNullOrEmpty(dir) AndAlso IO.Directory.Exists(dir) Then Return True
            Dim dlg As New dlgDataDIR(False)
            If dlg.ShowDialog() <> DialogResult.OK Then Return False
            dir = My.Settings.ClientDataDirectory
            Return Not String.IsNullOrEmpty(dir) AndAlso IO.Directory.Exists(dir)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datenverzeichnis")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Connects the main database (CFG.Client.MainDB) and starts the program on it: licence check,
    ''' then the data of the main window. Before the main window is shown, the licence check and
    ''' the data wait for it. Called at the start and by Anmeldung after a change of the
    ''' connection. False when the database can't be reached.
    ''' </summary>
    Public Function startProgramm(ByVal frm As Form) As Boolean
        Dim P As Infragistics.Win.UltraWinProgressBar.UltraProgressBar = Nothing
        Dim lblP As Infragistics.Win.Misc.UltraLabel = Nothing
        Try
            If TypeOf frm Is Anmeldung Then
                P = DirectCast(frm, Anmeldung).UltraProgressBar1
                lblP = DirectCast(frm, Anmeldung).UltralblInfo
            End If
            If Not IsNothing(lblP) Then
                lblP.Text = "Datenbankverbindung herstellen"
                lblP.Refresh()
            End If

            clearCon()
            If Not openConn() Then Return False
            closeConn()

            If IsNothing(cdFaktura) Then cdFaktura = New clsFakturaBaseData
            ' Globale settings are read again from the (new) database.
            CFG.Globale = Nothing

            If Not IsNothing(frmL) AndAlso frmL.Visible Then
                Return startLicensed(P, lblP)
            End If
            runOnMainFormShown()
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Programmstart")
            Return False
        End Try
    End Function

''' <summary>
    ''' The licence check runs when the main window is shown.
    ''' </summary>
    Private Sub runOnMainFormShown()
        If Not WaitForMainForm And Not IsNothing(frmL) Then
            WaitForMainForm = True
            AddHandler frmL.Shown, AddressOf frmL_Shown
        End If
    End Sub

    Private Sub frmL_Shown(ByVal sender As Object, ByVal e As EventArgs)
        Try
            RemoveHandler frmL.Shown, AddressOf frmL_Shown
            WaitForMainForm = False
            frmL.Refresh()
            startLicensed(Nothing, Nothing)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Programmstart")
        End Try
    End Sub

    ''' <summary>
    ''' Licence check. Only when modActivation.checkAppLC accepts the licence (it then sets
    ''' AppFeatures) and the test version keeps its record limit are the data loaded; otherwise
    ''' the main window stays locked (EnableMain(False)).
    ''' </summary>
    Private Function startLicensed(ByVal P As Infragistics.Win.UltraWinProgressBar.UltraProgressBar, ByVal lblP As Infragistics.Win.Misc.UltraLabel) As Boolean
        Dim featuresBefore As sdsFakturaModule = AppFeatures
        MyStartOperations.modActivation.checkAppLC()
        If AppFeatures Is featuresBefore Then Return True
        ' Without a database there are no data (the connection is set in Anmeldung).
        If Not IsConnected Then Return True

        If AppFeatures.IsTestVersion Then
            If Not MyStartOperations.modActivation.ExecuteLimitationCheck() Then
                MyStartOperations.modActivation.EnableMain(False)
                MyStartOperations.modActivation.showActivation("Die Testversion ist auf eine begrenzte Anzahl von Datensätzen beschränkt. Bitte aktivieren Sie das Programm.")
                Return True
            End If
        End If
        Return startApplicationData(P, lblP)
    End Function

    ''' <summary>
    ''' The part of the start behind the licence check: the shared data objects and the lists of
    ''' the main window (offers, orders, invoices). Needs frmL and an open-able connection.
    ''' </summary>
    Public Function startApplicationData(Optional ByVal P As Infragistics.Win.UltraWinProgressBar.UltraProgressBar = Nothing, Optional ByVal lblP As Infragistics.Win.Misc.UltraLabel = Nothing) As Boolean
        Try
            If IsNothing(P) Then P = frmL.UltraProgressBar1
            If IsNothing(cdFaktura) Then cdFaktura = New clsFakturaBaseData

            If Not IsNothing(lblP) Then
                lblP.Text = "Stammdaten laden"
                lblP.Refresh()
            End If

            cdArtikel = New clsDataOperator
            With cdArtikel
                .multiOperation = True
                .loadDaten("Artikel")
                .loadDaten("ArtikelRWP")
                .loadDaten("ArtikelVKS")
                .loadDaten("Wgp")
                .loadDaten("Produkt")
                .multiOperation = False
            End With
            closeConn()

            cdPreislisten = New clsDataPreislisten
            If IsNothing(MailTransfer) Then MailTransfer = New priveVio.drabetroMail.drabetroMailSender

            frmL.InvoiceDataInitialize(P, lblP)
            ' FListe_Load fitted the lists' columns to their tiles (initialTemplate, checkSizingMode) before they were bound.
            frmL.RefreshFakturaVisibleColumns()
            frmL.load_TableSettings(P, lblP)
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten laden")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Ends the program: closes the connection and the application.
    ''' </summary>
    Public Sub endProgramm()
        If isEnding Then Return
        isEnding = True
        Try
            clearCon()
            Application.Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, ProgrammName)
        End Try
    End Sub
#End Region

#Region "Datenverzeichnis"
    ''' <summary>
    ''' File name of the (Access) start database in the data folder.
    ''' </summary>
    Public ReadOnly Property DefaultDatabaseName() As String
        Get
            Return ProgrammName & ".mdb"
        End Get
    End Property

    ''' <summary>
    ''' The data folder of the workstation, ending with a separator. Before one is set, the
    ''' proposal (local application data of the user\ElroVio).
    ''' </summary>
    Public Function DirectoryApplicationData() As String
        Dim dir As String = ""
        Try
            dir = My.Settings.ClientDataDirectory
        Catch
            dir = ""
        End Try
        If String.IsNullOrEmpty(dir) Then
            dir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), ProgrammName)
        End If
        If Not (dir.EndsWith("\") Or dir.EndsWith("/")) Then dir &= IO.Path.DirectorySeparatorChar
        Return dir
    End Function

    ''' <summary>
    ''' Copies a file from the data folder the program runs with into the (changed) data folder.
    ''' </summary>
    Public Function CopyApplicationDataFile(ByVal FileName As String) As Boolean
        Try
            If String.IsNullOrEmpty(ActiveDataDirectory) Then Return False
            Dim source As New IO.FileInfo(IO.Path.Combine(ActiveDataDirectory, FileName))
            Dim target As String = IO.Path.Combine(DirectoryApplicationData(), FileName)
            If Not source.Exists Then Return False
            If String.Equals(source.FullName, IO.Path.GetFullPath(target), StringComparison.OrdinalIgnoreCase) Then Return True
            source.CopyTo(target, False)
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datei kopieren: " & FileName)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies a folder (with its subfolders) from the data folder the program runs with into
    ''' the (changed) data folder.
    ''' </summary>
    Public Function CopyApplicationDataFolder(ByVal FolderName As String) As Boolean
        Try
            If String.IsNullOrEmpty(ActiveDataDirectory) Then Return False
            Dim name As String = FolderName.TrimEnd("\"c, "/"c)
            Dim source As New IO.DirectoryInfo(IO.Path.Combine(ActiveDataDirectory, name))
            Dim target As New IO.DirectoryInfo(IO.Path.Combine(DirectoryApplicationData(), name))
            If Not source.Exists Then Return False
            If String.Equals(source.FullName.TrimEnd(IO.Path.DirectorySeparatorChar), target.FullName.TrimEnd(IO.Path.DirectorySeparatorChar), StringComparison.OrdinalIgnoreCase) Then Return True
            copyFolder(source, target)
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Verzeichnis kopieren: " & FolderName)
            Return False
        End Try
    End Function

    Private Sub copyFolder(ByVal source As IO.DirectoryInfo, ByVal target As IO.DirectoryInfo)
        If Not target.Exists Then target.Create()
        For Each fi As IO.FileInfo In source.GetFiles()
            Dim t As String = IO.Path.Combine(target.FullName, fi.Name)
            If Not IO.File.Exists(t) Then fi.CopyTo(t, False)
        Next
        For Each di As IO.DirectoryInfo In source.GetDirectories()
            copyFolder(di, New IO.DirectoryInfo(IO.Path.Combine(target.FullName, di.Name)))
        Next
    End Sub

    ''' <summary>
    ''' Grants an account (e.g. "Jeder") rights on a file.
    ''' </summary>
    Public Function AddFileAccess(ByVal FileName As String, ByVal Account As String, ByVal Rights As FileSystemRights) As Boolean
        Try
            Dim fi As New IO.FileInfo(FileName)
            Dim fs As FileSecurity = fi.GetAccessControl()
            fs.AddAccessRule(New FileSystemAccessRule(Account, Rights, AccessControlType.Allow))
            fi.SetAccessControl(fs)
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Dateirechte")
            Return False
        End Try
    End Function
#End Region

#Region "Datenbankverbindung"
    Private _IsConnected As Boolean = False

    ''' <summary>
    ''' True once the connection of the main database opened (until clearCon).
    ''' </summary>
    Public ReadOnly Property IsConnected() As Boolean
        Get
            Return _IsConnected
        End Get
    End Property

    Public oleCON As OleDbConnection
    Public mysqlCon As MySql.Data.MySqlClient.MySqlConnection
    Public msSQLCon As System.Data.SqlClient.SqlConnection

    ''' <summary>
    ''' Opens the connection of the main database (CFG.Client.MainDB), once again after a failure.
    ''' </summary>
    Public Function openConn() As Boolean
        Try
            For i As Integer = 0 To 1
                Try
                    With CFG.Client.MainDB
                        If .DBSystem = typDatenbank.Access Then
                            If IsNothing(oleCON) Then oleCON = New OleDbConnection(.ConnectionString)
                            If oleCON.State <> ConnectionState.Open Then oleCON.Open()
                        ElseIf .DBSystem = typDatenbank.MySQL Then
                            If IsNothing(mysqlCon) Then mysqlCon = New MySql.Data.MySqlClient.MySqlConnection(.ConnectionString)
                            If mysqlCon.State <> ConnectionState.Open Then mysqlCon.Open()
                        ElseIf .DBSystem = typDatenbank.MSSQL Then
                            If IsNothing(msSQLCon) Then msSQLCon = New System.Data.SqlClient.SqlConnection(.ConnectionString)
                            If msSQLCon.State <> ConnectionState.Open Then msSQLCon.Open()
                        Else
                            Return False
                        End If
                    End With
                    _IsConnected = True
                    Return True
                Catch ex As Exception
                    oleCON = Nothing
                    mysqlCon = Nothing
                    msSQLCon = Nothing
                    If i > 0 Then
                        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datenbankverbindung öffnen")
                        Return False
                    End If
                End Try
            Next
            Return False
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datenbankverbindung vorbereiten")
            Return False
        End Try
    End Function

    Public Sub closeConn()
        Try
            If Not IsNothing(oleCON) Then oleCON.Close()
            If Not IsNothing(msSQLCon) Then msSQLCon.Close()
            If Not IsNothing(mysqlCon) Then mysqlCon.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datenverbindung schliessen")
        End Try
    End Sub

    ''' <summary>
    ''' Closes and drops the connection (it is built anew from CFG.Client.MainDB).
    ''' </summary>
    Public Sub clearCon()
        Try
            closeConn()
            _IsConnected = False
            oleCON = Nothing
            msSQLCon = Nothing
            mysqlCon = Nothing
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datenbankverbindung schliessen")
        End Try
    End Sub

    ''' <summary>
    ''' The suppliers (contacts with LFNr), sorted by their name.
    ''' </summary>
    Public ReadOnly Property getViewLieferanten() As DataView
        Get
            Try
                Dim db As New clsDataOperator
                db.loadDaten("Lieferanten", "select * from KL where LFNr<>0")
                With db.DataSet1.Tables("Lieferanten")
                    If Not .Columns.Contains("Bezeichnung") Then
                        .Columns.Add("Bezeichnung", GetType(String), "IIF(ISNULL(Firma,'')='', TRIM(ISNULL(Nachname,'') + ' ' + ISNULL(Vorname,'')), Firma)")
                    End If
                End With
                Dim dv As New DataView(db.DataSet1.Tables("Lieferanten"))
                dv.Sort = "Bezeichnung"
                Return dv
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Lieferanten")
                Return Nothing
            End Try
        End Get
    End Property
#End Region

#Region "Formulare"
    ''' <summary>
    ''' Opens the window of a program module; an open one is brought to the front.
    ''' </summary>
    Public Sub openForm(ByVal Modul As typProgrammModul)
        Try
            Dim frmType As Type = Nothing
            Select Case Modul
                Case typProgrammModul.Adressen : frmType = GetType(Adressen)
                Case typProgrammModul.Artikelverwaltung : frmType = GetType(mdiArtikel)
                Case typProgrammModul.Druckvorlagen : frmType = GetType(frmDruckvorlagen)
                Case typProgrammModul.Kasse : frmType = GetType(Kasse)
                Case typProgrammModul.Mahnwesen : frmType = GetType(MW)
                Case typProgrammModul.Statistik, typProgrammModul.StatistikeOPL, typProgrammModul.StatistikRAB : frmType = GetType(frmStatistik)
                Case typProgrammModul.Zahlungsverkehr : frmType = GetType(ZV)
                Case typProgrammModul.EMail : frmType = GetType(frmMailinglist)
                Case typProgrammModul.Rechner : frmType = GetType(dlgCalculator)
            End Select
            If IsNothing(frmType) Then Exit Sub

            For Each f As Form In modForms
                If f.GetType Is frmType AndAlso Not f.IsDisposed Then
                    If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
                    f.Show()
                    f.BringToFront()
                    f.Activate()
                    Exit Sub
                End If
            Next

            Dim frm As Form
            Select Case Modul
                Case typProgrammModul.Adressen : frm = New Adressen
                Case typProgrammModul.Artikelverwaltung : frm = New mdiArtikel
                Case typProgrammModul.Druckvorlagen : frm = New frmDruckvorlagen
                Case typProgrammModul.Kasse : frm = New Kasse
                Case typProgrammModul.Mahnwesen : frm = New MW
                Case typProgrammModul.Zahlungsverkehr : frm = New ZV
                Case typProgrammModul.EMail : frm = New frmMailinglist
                Case typProgrammModul.Rechner : frm = New dlgCalculator(0D, "", True)
                Case Else : frm = New frmStatistik(Modul)
            End Select
            modForms.Add(frm)
            frm.Show()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Programmmodul öffnen")
        End Try
    End Sub

    ''' <summary>
    ''' Removes a closing module window from the open windows.
    ''' </summary>
    Public Sub closeForm(ByVal frm As Form)
        Try
            If modForms.Contains(frm) Then modForms.Remove(frm)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Result of GetApplicationForm: IsValid when an open window of the type was found (Value).
    ''' </summary>
    Public Class GetApplicationFormEventArgs
        Inherits EventArgs
        Private _Value As Form = Nothing

        Public Sub New(ByVal value As Form)
            _Value = value
        End Sub

        Public ReadOnly Property IsValid() As Boolean
            Get
                Return Not IsNothing(_Value)
            End Get
        End Property

        Public ReadOnly Property Value() As Form
            Get
                Return _Value
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Finds an open window of the given type.
    ''' </summary>
    Public Function GetApplicationForm(ByVal FormType As Type) As GetApplicationFormEventArgs
        Try
            For Each f As Form In Application.OpenForms
                If FormType.IsInstanceOfType(f) AndAlso Not f.IsDisposed Then Return New GetApplicationFormEventArgs(f)
            Next
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
        Return New GetApplicationFormEventArgs(Nothing)
    End Function
#End Region

#Region "Meldungen"
    Private MessageManager As sdsMessageManager
    Private MessageDepth As Integer = 0

    ''' <summary>
    ''' Shows a message in the program's message dialog and returns the button chosen. A message
    ''' raised while a message is being shown goes to the plain message box.
    ''' </summary>
    Public Function sdsMessage(ByVal MessageObject As Object, Optional ByVal BoxButtons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As Object = Nothing) As DialogResult
        If MessageDepth > 0 Then Return plainMessage(MessageObject, BoxButtons, Title)
        MessageDepth += 1
        Try
            If IsNothing(MessageManager) Then MessageManager = New sdsMessageManager(ProgrammName)
            Return MessageManager.showMessage(MessageObject, BoxButtons, Title)
        Catch ex As Exception
            Return plainMessage(MessageObject, BoxButtons, Title)
        Finally
            MessageDepth -= 1
        End Try
    End Function

    ''' <summary>
    ''' The same as sdsMessage (name used by the drabetro parts).
    ''' </summary>
    Public Function drabetroMessage(ByVal MessageObject As Object, Optional ByVal BoxButtons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As Object = Nothing) As DialogResult
        Return sdsMessage(MessageObject, BoxButtons, Title)
    End Function

    ''' <summary>
    ''' Message dialog owned by a window.
    ''' </summary>
    Public Function sdsMessageDialog(ByVal Owner As IWin32Window, ByVal MessageObject As Object, Optional ByVal BoxButtons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As Object = Nothing) As DialogResult
        If MessageDepth > 0 Then Return plainMessage(MessageObject, BoxButtons, Title)
        MessageDepth += 1
        Try
            Dim Box As New dlgMessage
            Box.setMessage(MessageObject, BoxButtons, If(IsNothing(Title), CObj(ProgrammName), Title), Nothing)
            Return Box.ShowDialog(Owner)
        Catch ex As Exception
            Return plainMessage(MessageObject, BoxButtons, Title)
        Finally
            MessageDepth -= 1
        End Try
    End Function

    ''' <summary>
    ''' Message dialog with one of its images (Warning, Info, ...).
    ''' </summary>
    Public Function sdsMessageShowImage(ByVal MessageObject As Object, ByVal DialogImage As dlgMessage.DialogImages, Optional ByVal BoxButtons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As Object = Nothing) As DialogResult
        If MessageDepth > 0 Then Return plainMessage(MessageObject, BoxButtons, Title)
        MessageDepth += 1
        Try
            Dim Box As New dlgMessage
            Box.setMessage(MessageObject, BoxButtons, If(IsNothing(Title), CObj(ProgrammName), Title), DialogImage)
            Return Box.ShowDialog
        Catch ex As Exception
            Return plainMessage(MessageObject, BoxButtons, Title)
        Finally
            MessageDepth -= 1
        End Try
    End Function

    Private Function plainMessage(ByVal MessageObject As Object, ByVal BoxButtons As MsgBoxStyle, ByVal Title As Object) As DialogResult
        Dim txt As String = If(IsNothing(MessageObject), "", MessageObject.ToString)
        Dim cap As String = If(IsNothing(Title), ProgrammName, Title.ToString)
        Return CType(CInt(MsgBox(txt, BoxButtons, cap)), DialogResult)
    End Function

    ''' <summary>
    ''' Texts of message boxes (the program speaks German only).
    ''' </summary>
    Public Class clsLanguage
        Public Function TranslateMessageBox(ByVal Text As String) As String
            Return Text
        End Function
    End Class
#End Region

End Module
