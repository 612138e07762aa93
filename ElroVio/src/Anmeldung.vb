' Login dialog for choosing the main database (Access file, MySQL or MS SQL server), entering and
' testing connection details, and restarting the program against them. Stg.AppFeatures decides
' which of these controls stay usable. The MS SQL wizard tab lets a server administrator create a
' login, then create a database and restore a sample backup into it. Both the apply button and the
' wizard first write settings into CFG.Client.MainDB. They then clear the connection, close open
' forms, reset Stg.cdFaktura.DataSet1 and call Stg.startProgramm. When that returns True,
' DialogResult OK ends the dialog.
Imports System.Data.SqlClient
Imports System.IO

Public Class Anmeldung
    Inherits System.Windows.Forms.Form

#Region "Form Handling"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region


#Region " Windows Form Designer generierter Code "

    ''' <summary>
    ''' Runs once from Anmeldung_Load. SinglePlace or TestVersion disables the database selector,
    ''' the wizard button, UltraTabControl2 and the apply button UltraButton1, so settings can only
    ''' be viewed. Other versions lose only the selector and wizard button when ServerConnection is
    ''' off.
    ''' </summary>
    Private Sub ExecuteFeatureSettings()

        Dim _feat As sdsFakturaModule
        Try
            _feat = Stg.AppFeatures

            If _feat.ApplicationType = sdsFakturaModule.TypeSDSFaktura.SinglePlace Or _feat.ApplicationType = sdsFakturaModule.TypeSDSFaktura.TestVersion Then
                DBMode.Enabled = False
                cmdGoMsSQL.Enabled = False
                UltraTabControl2.Enabled = False
                UltraButton1.Enabled = False
            Else
                If Not (_feat.ServerConnection) Then
                    DBMode.Enabled = False
                    cmdGoMsSQL.Enabled = False
                End If
            End If

            _feat = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub


    Private Sub Anmeldung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' #  Form Initialisieren.
            Me.lblHead.Text = Stg.ProgrammName
            Me.Text = Stg.ProgrammName
            ' The shared Stg.icoBackgroundStripes is filled only while it is still Nothing, so
            ' later openings of this dialog keep the first copy. Cloning gives the shared field an
            ' image that does not depend on this form's ImageList32.
            If Stg.icoBackgroundStripes Is Nothing Then Stg.icoBackgroundStripes = DirectCast(Me.ImageList32.Images(0).Clone, Image)
            ExecuteFeatureSettings()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Try
            ' Tab 1 reloads the stored settings every time it is selected, replacing any unsaved
            ' edits. Tab 2 builds the help text only once, guarded by isTextCompleted.
            If e.Tab.Index = 1 Then
                Me.readParameter()
            ElseIf e.Tab.Index = 2 Then
                If Not (Me.SdsHelpButton1.isTextCompleted) Then
                    With Me.SdsHelpButton1
                        .addExtendedHelpString("Melden Sie sich zum Einrichten einer neuen Datenbank mit dem Administrator-Konto an, das Sie bei der Installation des Datenbankservers festgelegt haben (Standard='sa'). Das Einrichten erfolgt nun in zwei Schritten:", False)
                        .addExtendedHelpListing("Legen Sie einen Datenbankbenutzer fest. Falls Sie diesen Vorgang bereits zu einem früheren Zeitpunkt ausgeführt haben, brauchen Sie nur noch den Namen einzugeben.", False, 0)
                        .addExtendedHelpListing("Lesen Sie danach die mitgelieferte Muster - Datenbank ein.", False, 0)
                        .addExtendedHelpString("Notieren Sie sich das Benutzer-Passwort an einem sicheren Ort!", True)
                        .isTextCompleted = True
                    End With
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "DB-Administrator: Server, Login, Database, User"

    Private Sub Srv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Srv.KeyDown
        Try
            ' Ctrl+S in the server field restores the stored server name and user but deliberately
            ' leaves the password empty.
            If e.Control = True Then
                If e.KeyCode = Keys.S Then
                    With CFG.Client.MainDB
                        Me.Srv.Text = .ServerName
                        Me.User.Text = .ServerUser
                        Me.PWD.Text = String.Empty
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a connection string from the form fields for the selected system, then opens and
    ''' closes one connection as a test. For Access neither branch runs, so the function returns the
    ''' default False without a message. UltraButton1_Click calls it only for server systems.
    ''' </summary>
    Public Function testSrv() As Boolean
        Dim DBS As typDatenbank

        Try
            Dim con As String = ""
            DBS = Me.DBMode.Value

            If DBS = typDatenbank.MySQL Then
                ' The server text goes into the constructor's Data Source. The other fields are
                ' set as builder properties, so the builder handles quoting of special characters
                ' in them.
                Dim _myb As New MySql.Data.MySqlClient.MySqlConnectionStringBuilder("Data Source=" & Me.Srv.Text)
                _myb.Database = Me.dbName.Text
                _myb.UserID = Me.User.Text
                _myb.Password = Me.PWD.Text
                con = _myb.ConnectionString
                Dim _myc As New MySql.Data.MySqlClient.MySqlConnection(con)
                _myc.Open()
                _myc.Close()
                _myc = Nothing
                Return True
            ElseIf DBS = typDatenbank.MSSQL Then
                Dim _sb As New SqlConnectionStringBuilder("data source=" & Me.Srv.Text)
                _sb.UserID = Me.User.Text
                _sb.Password = Me.PWD.Text
                _sb.InitialCatalog = Me.dbName.Text
                ' The MS SQL test waits up to 30 seconds. The MySQL branch keeps the driver's
                ' default timeout.
                _sb.ConnectTimeout = 30
                con = _sb.ConnectionString
                Dim _conn As SqlConnection
                _conn = New SqlClient.SqlConnection(con)
                _conn.Open()
                _conn.Close()
                _conn = Nothing
                Return True
            End If

        Catch ex As Exception
            Stg.sdsMessage("Die Verbindung konnte nicht hergestellt werden: " & ex.Message, MsgBoxStyle.Critical, Nothing)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Copies CFG.Client.MainDB into the fields. Server name, user and password are shown only when
    ''' the stored system is MS SQL. The feature rules that follow only disable tabs and never
    ''' re-enable them.
    ''' </summary>
    Public Sub readParameter()
        Try

            With CFG.Client.MainDB
                If .DBSystem = typDatenbank.MSSQL Then
                    Me.Srv.Text = .ServerName
                    Me.User.Text = .ServerUser
                    Me.PWD.Text = .ServerPWD
                End If
                Me.dbName.Text = .ServerDatenbank
                Me.dbPfadAcc.Text = .DatabaseDirectory
                Me.DBMode.Value = CInt(.DBSystem)
                Me.cmdGoMsSQL.Visible = (.DBSystem = typDatenbank.MSSQL)
                Me.msDbName.Text = Stg.ProgrammName
                Me.checkAce12.Checked = .UseAce12
            End With

            Dim _feat As sdsFakturaModule
            _feat = Stg.AppFeatures

            ' SinglePlace disables both tabs of UltraTabControl2. A test version or missing
            ' ServerConnection disables only tab 1.
            If _feat.ApplicationType = sdsFakturaModule.TypeSDSFaktura.SinglePlace Then

                cmdGoMsSQL.Enabled = False
                UltraTabControl2.Tabs(0).Enabled = False
                UltraTabControl2.Tabs(1).Enabled = False

            Else
                If _feat.IsTestVersion Or Not (_feat.ServerConnection) Then
                    cmdGoMsSQL.Enabled = False
                    UltraTabControl2.Tabs(1).Enabled = False
                End If

            End If

            _feat = Nothing


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' Closes every form in Stg.modForms by repeatedly closing item 0. The loop only ends normally
    ''' if closing removes the form from the collection. The counter stops it after 1001 passes so a
    ''' form that stays listed cannot hang the reload. Only the first MDI form is closed. Both
    ''' callers ignore the returned value.
    ''' </summary>
    Private Function closeFormsOnReload() As Boolean
        Try

            Dim z As Integer
            With Stg.modForms
                If .Count > 0 Then
                    Do While .Count > 0
                        z = z + 1
                        .Item(0).Close()
                        If z > 1000 Then Exit Do
                    Loop
                End If
            End With

            If Stg.FMDIForms.Count > 0 Then Stg.FMDIForms.Item(0).Close()

            Return True

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False

        End Try

    End Function

    Private Sub UltraButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton3.Click
        Try
            If Me.testSrv() Then
                Stg.sdsMessage("Der Test der Verbindung war erfolgreich.", MsgBoxStyle.Exclamation, Nothing)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' FileInfo.Exists is True only for an existing file, so the dialog starts in that file's
    ''' folder only when the current path names one.
    ''' </summary>
    Private Sub UltraButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton4.Click
        Try
            With Me.OpenFileDialog1
                If Not (Me.dbPfadAcc.Text = "") Then
                    Dim dir As New FileInfo(Me.dbPfadAcc.Text)
                    If dir.Exists Then .InitialDirectory = dir.DirectoryName
                End If
                .Filter = "MS Access-Datenbank (*.mdb)|*.mdb"
                .FilterIndex = 1
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If .FileName.Length > 0 Then
                        Me.dbPfadAcc.Clear()
                        Me.dbPfadAcc.Text = .FileName
                    End If
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the entered settings and restarts the program. If the server test fails, nothing is
    ''' saved. Otherwise the restart order matters: connections are cleared before forms close and
    ''' the dataset is reset. The project list is hidden with isReloading set, and startProgramm
    ''' runs last.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Try

            ' Every value numerically greater than typDatenbank.Access counts as a server system
            ' and must pass testSrv first. Access skips the test.
            If Me.DBMode.Value > typDatenbank.Access Then
                If Not Me.testSrv() Then Exit Sub
            End If

            With CFG.Client.MainDB
                .ServerName = Me.Srv.Text
                .ServerUser = Me.User.Text
                .ServerPWD = Me.PWD.Text
                .ServerDatenbank = Me.dbName.Text
                .DBSystem = Me.DBMode.Value
                .UseAce12 = Me.checkAce12.Checked

                ' The Access path is stored only if it names an existing file. Otherwise the
                ' previous DatabaseDirectory stays in the configuration.
                If Not (Me.dbPfadAcc.Text = "") Then
                    Dim dir As New FileInfo(Me.dbPfadAcc.Text)
                    If dir.Exists Then .DatabaseDirectory = Me.dbPfadAcc.Text
                End If

            End With


            ' Switching to the first tab and refreshing repaints the dialog before the longer
            ' reload work starts.
            Me.UltraTabControl1.SelectedTab = Me.UltraTabControl1.Tabs(0)
            Me.Refresh()

            Stg.clearCon()
            closeFormsOnReload()

            Stg.cdFaktura.DataSet1.Reset()

            With Stg.frmL
                .isReloading = True
                .ProjectsHideOnReload()
                .isReloading = False
            End With

            Dim _res As Boolean = Stg.startProgramm(Me)
            If _res Then

                ' Setting DialogResult closes the modal dialog with OK. If startProgramm returns
                ' False, the dialog stays open for another attempt.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Exit Sub
            End If


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Try
            ' Closing a modal dialog without setting DialogResult gives the caller Cancel.
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub DBMode_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBMode.ValueChanged
        Try
            ' Does nothing while UltraTabControl2 has no tabs, so a value change before the tabs
            ' exist raises no error. Access selects the "msac" tab, every other system the "srv"
            ' tab.
            If Me.UltraTabControl2.Tabs.Count > 0 Then

                Dim dbs As typDatenbank = Me.DBMode.Value
                If dbs = typDatenbank.Access Then
                    Me.UltraTabControl2.Tabs("msac").Selected = True
                Else
                    Me.UltraTabControl2.Tabs("srv").Selected = True
                End If
                Me.cmdGoMsSQL.Visible = (dbs = typDatenbank.MSSQL)

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub cmdGoMsSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoMsSQL.Click
        Try
            ' The wizard button and cmdBackMsSQL step forward and back through UltraTabControl1 in
            ' tab order.
            Me.UltraTabControl1.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectNextTab)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdBackMsSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackMsSQL.Click
        Try
            Me.UltraTabControl1.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectPreviousTab)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdMsTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMsTest.Click

        Try
            Dim sqlStr As String = ""
            ' Tests the administrator login against the server alone. No InitialCatalog is set, so
            ' the login's default database is used.
            Dim _sb As New SqlConnectionStringBuilder("data source=" & Me.msSrv.Text)
            _sb.UserID = Me.msAdmin.Text
            _sb.Password = Me.msAdminPWD.Text
            _sb.ConnectTimeout = 30
            sqlStr = _sb.ConnectionString
            Dim _conn As SqlConnection
            _conn = New SqlClient.SqlConnection(sqlStr)
            _conn.Open()
            _conn.Close()
            _conn = Nothing
            Stg.sdsMessage("Der Test der Verbindung war erfolgreich.", MsgBoxStyle.Exclamation, Nothing)
        Catch ex As Exception
            Stg.sdsMessage("Die Verbindung konnte nicht hergestellt werden: " & ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Creates only a server login, not a database user. Escaping follows T-SQL quoting: a name a]b
    ''' becomes [a]]b], and a password it's becomes 'it''s'.
    ''' </summary>
    Private Sub cmdMsUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMsUser.Click
        Try
            If Trim(Me.msUser.Text) = "" Or Trim(Me.msUserPWD.Text) = "" Then
                Stg.sdsMessage("Name und Passwort sind erforderlich.", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            End If

            If Trim(Me.msAdmin.Text) = "" Or Trim(Me.msAdminPWD.Text) = "" Or Trim(Me.msSrv.Text) = "" Then
                Stg.sdsMessage("Die Daten zur Anmeldung als Server-Administrator sind erfoderlich.", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            End If

            ' The connector uses the administrator credentials and an empty database name, so the
            ' command runs outside any application database.
            Dim con As New clsDbConnector("")
            With con
                .DBSystem = typDatenbank.MSSQL
                .ServerName = Me.msSrv.Text
                .ServerPWD = Me.msAdminPWD.Text
                .ServerUser = Me.msAdmin.Text
                .ServerDatenbank = ""
            End With


            Dim _do As New clsDbDataOperator(con)
            Dim Sqltext As String
            Sqltext = "CREATE LOGIN [" & Replace(Me.msUser.Text, "]", "]]") & "] WITH PASSWORD = '" & Replace(Me.msUserPWD.Text, "'", "''") & "'"
            _do.executeCommand(Sqltext, True)
            Stg.sdsMessage("Der Benutzer wurde anegelegt.", MsgBoxStyle.Exclamation, Nothing)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the application database under the name in msDbName and restores the chosen sample
    ''' backup into it. Both the user and administrator fields must be filled first.
    ''' </summary>
    Private Sub cmdMsDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMsDB.Click
        Try
            If Me.msUser.Text = "" Or Me.msUserPWD.Text = "" Then
                Stg.sdsMessage("Datenbank- Benutzername und Passwort sind erforderlich.", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            End If

            If Trim(Me.msAdmin.Text) = "" Or Trim(Me.msAdminPWD.Text) = "" Or Trim(Me.msSrv.Text) = "" Then
                Stg.sdsMessage("Die Daten zur Anmeldung als Server-Administrator sind erfoderlich.", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            End If

            'Musterdatenbank auswählen
            Dim _dlg As New OpenFileDialog()
            _dlg.Title = "Musterdatenbank auswählen und einlesen"
            ' Suggests a file named after the program with the .bak extension.
            _dlg.FileName = Stg.ProgrammName & ".bak"
            _dlg.Filter = "Datenbank-Datei (*.bak)|*.bak"

            If _dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                'Datenbankverbindung anlegen
                Dim con As New clsDbConnector("")
                With con
                    .DBSystem = typDatenbank.MSSQL
                    .ServerName = Me.msSrv.Text
                    .ServerPWD = Me.msAdminPWD.Text
                    .ServerUser = Me.msAdmin.Text
                    .ServerDatenbank = ""
                End With

                Dim _do As New clsDbDataOperator(con)

                'Auf Existenz der Datenbank prüfen 
                If IsDBNull(_do.getExecuteVal("SELECT DB_ID('" & Replace(Me.msDbName.Text, "'", "''") & "') as DBID", True)) Then
                    Dim Sqltext As String
                    Sqltext = "CREATE DATABASE [" & Replace(Me.msDbName.Text, "]", "]]") & "]"
                    If _do.executeCommand(Sqltext, True) Then

                        ' The owner change expects the login to exist already, normally from
                        ' cmdMsUser_Click. Its result is not checked, and the restore runs either
                        ' way.
                        _do.executeCommand("Use [" & Replace(Me.msDbName.Text, "]", "]]") & "] EXEC sp_changedbowner '" & Replace(Me.msUser.Text, "'", "''") & "'", True)

                        ' Settings are saved and the program restarted only when
                        ' RestoreSQLDatabase returns True.
                        If con.RestoreSQLDatabase(Me.msDbName.Text, _dlg.FileName) Then

                            ' The configuration keeps the new user's credentials, not the
                            ' administrator's. UseAce12 and DatabaseDirectory remain as they were.
                            With CFG.Client.MainDB
                                .ServerName = Me.msSrv.Text
                                .ServerUser = Me.msUser.Text
                                .ServerPWD = Me.msUserPWD.Text
                                .ServerDatenbank = Me.msDbName.Text
                                .DBSystem = typDatenbank.MSSQL

                            End With

                            Me.UltraTabControl1.SelectedTab = Me.UltraTabControl1.Tabs(0)

                            Me.Refresh()

                            Stg.clearCon()
                            closeFormsOnReload()
                            Stg.cdFaktura.DataSet1.Reset()

                            Dim _res As Boolean = Stg.startProgramm(Me)

                            If _res Then Me.DialogResult = Windows.Forms.DialogResult.OK

                        End If
                    End If
                Else
                    Stg.sdsMessage("Die Datenbank ist bereits vorhanden.", MsgBoxStyle.Exclamation, Nothing)
                End If

            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

End Class
