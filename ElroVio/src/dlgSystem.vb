' Provides a system dialog whose content depends on the mode passed to the constructor: backing up
' and restoring the main SQL Server database, or compacting an Access database file. The Load
' handler reads the stored mode, selects the matching tab and fills it. For the backup tab the
' settings come from CFG.Globale.BackupParameter_MSSQL, and each handler that changes them reads
' the object, edits a field and assigns it back. The isLoading flag stays True until Load ends, so
' value-change events raised while the controls are being filled do not write settings. The public
' WartungMSAccess compacts the main Access database in place and reports progress on a bar and a
' label.
Imports System.IO
Imports System.Security.AccessControl

Public Class dlgSystem
    ''' <summary>
    ''' Selects the tab shown by the Load handler. WartungDivDB shows the compaction tab with its
    ''' help text, and SicherungMsSQL shows the SQL Server backup tab. Load has no branch for
    ''' Wartung, so the tab selected in the designer remains.
    ''' </summary>
    Public Enum typInf
        Wartung
        WartungDivDB
        SicherungMsSQL
    End Enum

    ''' <summary>
    ''' Fixed by the constructor and read only in the Load handler. Defaults to Wartung.
    ''' </summary>
    Private typDLG As typInf = typInf.Wartung
    ''' <summary>
    ''' True until dlgSystem_Load finishes. The ValueChanged handlers of msBackupTime and
    ''' msBackupIntervall skip saving while it is set, so filling those controls in
    ''' Initialize_MSBACKUP does not write back the values just read.
    ''' </summary>
    Private isLoading As Boolean = True

    ''' <summary>
    ''' Set only by WartungMSAccess, when it fails and the maintenance counter exceeds 100, so a
    ''' caller can read a warning after the dialog closes. Otherwise it stays empty.
    ''' </summary>
    Public ReturnText As String = ""

    ''' <summary>
    ''' Path of the Access file compacted by cmdComp_Click. Nothing in this class assigns it, so the
    ''' caller must set it before the compaction button is used.
    ''' </summary>
    Public AccCompFileName As String = ""

    ''' <summary>
    ''' Only stores the mode. The tab and its content are chosen later in the Load handler.
    ''' </summary>
    Public Sub New(typ As typInf)
        Me.InitializeComponent()

        Try
            typDLG = typ
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub setDesign()
        Try
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#Region "Sicherung MS-SQL-Server"

    ''' <summary>
    ''' Fills the backup tab from the stored parameters. When none are stored, it replaces them with
    ''' a new object and leaves the controls at their designer values. A LastBackup year of 1800 or
    ''' earlier counts as never backed up, so an unset date (year 1) shows no label. It ends with
    ''' checkMS_BackupDIR to set the file name label and the warning icon.
    ''' </summary>
    Private Sub Initialize_MSBACKUP()
        Try
            Me.Text = "Datensicherung: " & CFG.Client.MainDB.ServerDatenbank
            UltraTabControl1.Tabs("msbackup").Selected = True

            With CFG.Globale.BackupParameter_MSSQL
                If .IsEmpty Then
                    CFG.Globale.BackupParameter_MSSQL = New CFG.clsBackupParameterMSSQL
                Else
                    Me.msBackupDIR.Text = .BackupDir
                    If .LastBackup.Year > 1800 Then
                        Me.msBackupDate.Text = "Letzte Sicherung: " & Format(.LastBackup, "dddd dd.MM.yyyy '/' HH:mm")
                    End If
                    Me.msBackupIntervall.Value = .Intervall
                    Me.msBackupTime.Text = .BackupTime
                End If
            End With

            With Me.SdsHelpBackupMSSQL
                Dim fnt As New Font(Me.Font.FontFamily, 8.25F)
                .addExtendedHelpString("Die gesicherten Daten der aktuellen Datenbank werden als Kopie in eine Sicherungsdatei mit der Bezeichnung '<Datenbankname>.bak' gespeichert.", fnt)
                .addExtendedHelpString("Ist in dem Verzeichnis bereits eine ältere Sicherungsdatei unter der Bezeichnung vorhanden, wird diese automatisch zuerst gelöscht.", fnt)
                .addExtendedHelpString("Beachten Sie, dass beim Zurücksichern (= Wiederherstellen einer Sicherung) alle aktuellen Daten endgültig überschrieben werden. Sie sollten daher eine intakte Datenbank zuerst in ein anderes Verzeichnis sichern, bevor Sie einen älteren Stand einlesen.", fnt)
            End With

            Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdRecoveryMS, New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Aktuelle Datenbank mit den Daten aus einer Sicherungsdatei überschreiben. Der Vorgang kann nicht rückgänig gemacht werden.", Infragistics.Win.ToolTipImage.Info, "Daten aus einer Sicherungsdatei oder einer Musterdatenbank einlesen:", Infragistics.Win.DefaultableBoolean.True))

            Me.checkMS_BackupDIR()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the expected backup file name; a database named Kunden gives Kunden.bak. Returns
    ''' whether a directory is entered: blank or whitespace-only text shows the warning image and
    ''' returns False. Callers use the result as the gate before backing up, saving settings and
    ''' preselecting the restore folder.
    ''' </summary>
    Private Function checkMS_BackupDIR() As Boolean
        Try
            Me.msBackupDBName.Text = CFG.Client.MainDB.ServerDatenbank & ".bak"

            With Me.msBackupDIR
                If String.IsNullOrEmpty(Trim(.Text)) Then
                    Me.ImgWarning.Visible = True
                    Return False
                Else
                    Me.ImgWarning.Visible = False
                    Return True
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return False
        End Try
    End Function

    Private Sub cmdCloseMS_Click(sender As Object, e As EventArgs) Handles cmdCloseMS.Click
        Try
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Backs up into the entered directory. The settings get the directory and the current time
    ''' only when BackupSQLDatabase reports success. Setting DialogResult to OK then closes a
    ''' modally shown dialog.
    ''' </summary>
    Private Sub cmdBackupMS_Click(sender As Object, e As EventArgs) Handles cmdBackupMS.Click
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            If Me.checkMS_BackupDIR Then
                If CFG.Client.MainDB.BackupSQLDatabase(Me.msBackupDIR.Text) Then
                    Windows.Forms.Cursor.Current = Cursors.Default
                    ' The parameter object is assigned back after editing. Every handler here that
                    ' changes backup settings uses the same read, edit, assign sequence.
                    Dim param As CFG.clsBackupParameterMSSQL = CFG.Globale.BackupParameter_MSSQL
                    param.BackupDir = Me.msBackupDIR.Text
                    param.LastBackup = Now
                    CFG.Globale.BackupParameter_MSSQL = param
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            Else
                Stg.sdsMessage("Bitte geben Sie das Verzeichnis an, in dem die Sicherungsdatei erstellt werden soll.", MsgBoxStyle.Exclamation)
            End If


            ' Resets the cursor on each path that did not throw, including a missing directory or
            ' a failed backup.
            Windows.Forms.Cursor.Current = Cursors.Default

        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Restores only after the user confirms the overwrite warning and picks a .bak file. The file
    ''' dialog proposes the database's own backup name and starts in the entered backup directory
    ''' when one is set. The result of RestoreSQLDatabase decides between the success and failure
    ''' messages. DialogResult is not changed, so the dialog stays open.
    ''' </summary>
    Private Sub cmdRecoveryMS_Click(sender As Object, e As EventArgs) Handles cmdRecoveryMS.Click
        Try
            If Stg.sdsMessage("Wenn Sie fortfahren wird die aktuelle Datenbank endgültig überschrieben. Alle Daten werden mit denen der Sicherungsdatei ersetzt! Der Vorgang kann nicht rückgängig gemacht werden.", MsgBoxStyle.OkCancel, "Achtung!") = Windows.Forms.DialogResult.OK Then
                Dim ofile As New Windows.Forms.OpenFileDialog()


                ofile.Filter = "Datenbank-Datei (*.bak)|*.bak"
                ofile.FileName = CFG.Client.MainDB.ServerDatenbank & ".bak"
                If Me.checkMS_BackupDIR Then ofile.InitialDirectory = Me.msBackupDIR.Text
                If ofile.ShowDialog(Me) = DialogResult.OK Then

                    Windows.Forms.Cursor.Current = Cursors.WaitCursor

                    If CFG.Client.MainDB.RestoreSQLDatabase(CFG.Client.MainDB.ServerDatenbank, ofile.FileName) Then
                        Windows.Forms.Cursor.Current = Cursors.Default
                        Stg.sdsMessage("Die Rücksicherung wurde durchgeführt.", MsgBoxStyle.Exclamation)
                    Else
                        Windows.Forms.Cursor.Current = Cursors.Default
                        Stg.sdsMessage("Die Rücksicherung war nicht erfolgreich.", MsgBoxStyle.Critical)
                    End If

                End If
            End If
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the chosen folder in both the text box and the settings at once, without the Save
    ''' button. checkMS_BackupDIR refreshes the warning icon and file name label for the new text.
    ''' </summary>
    Private Sub cmdGetMSDIR_Click(sender As Object, e As EventArgs) Handles cmdGetMSDIR.Click
        Try
            Dim folderb As New FolderBrowserDialog
            If folderb.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Me.msBackupDIR.Text = folderb.SelectedPath
                Me.checkMS_BackupDIR()
                Dim param As CFG.clsBackupParameterMSSQL = CFG.Globale.BackupParameter_MSSQL
                param.BackupDir = folderb.SelectedPath
                CFG.Globale.BackupParameter_MSSQL = param
                Windows.Forms.Cursor.Current = Cursors.Default
            End If
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves directory, interval and time together, but only when a directory is entered. Otherwise
    ''' nothing is stored and no message is shown.
    ''' </summary>
    Private Sub cmdSaveMS_Click(sender As Object, e As EventArgs) Handles cmdSaveMS.Click
        Try
            If Me.checkMS_BackupDIR Then
                Dim param As CFG.clsBackupParameterMSSQL = CFG.Globale.BackupParameter_MSSQL
                param.BackupDir = Me.msBackupDIR.Text
                param.Intervall = CInt(Me.msBackupIntervall.Value)
                param.BackupTime = Me.msBackupTime.Text
                CFG.Globale.BackupParameter_MSSQL = param
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Once loading has finished, stores the time text immediately; the interval handler below
    ''' works the same way for its value.
    ''' </summary>
    Private Sub msBackupTime_ValueChanged(sender As Object, e As EventArgs) Handles msBackupTime.ValueChanged
        Try
            If Not isLoading Then
                Dim param As CFG.clsBackupParameterMSSQL = CFG.Globale.BackupParameter_MSSQL
                param.BackupTime = Me.msBackupTime.Text
                CFG.Globale.BackupParameter_MSSQL = param
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub msBackupIntervall_ValueChanged(sender As Object, e As EventArgs) Handles msBackupIntervall.ValueChanged
        Try
            If Not isLoading Then
                Dim param As CFG.clsBackupParameterMSSQL = CFG.Globale.BackupParameter_MSSQL
                param.Intervall = CInt(Me.msBackupIntervall.Value)
                CFG.Globale.BackupParameter_MSSQL = param
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the file name label five pixels below the directory box whenever the box's height
    ''' changes.
    ''' </summary>
    Private Sub msBackupDIR_Resize(sender As Object, e As EventArgs)
        Try
            Me.msBackupDBName.Location = New Point(Me.msBackupDBName.Location.X, Me.msBackupDIR.Location.Y + Me.msBackupDIR.Height + 5)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Builds the help text for the compaction tab by joining paragraphs with line breaks. The Load
    ''' handler calls it only in WartungDivDB mode.
    ''' </summary>
    Private Sub setHELPWartung()
        Try
            Dim helptext As String
            helptext = "Die Datenbankwartung ist ein Routinevorgang, bei dem vor allem Leerstellen beseitigt werden, die durch das Löschen von Daten enstehen." & vbNewLine & vbNewLine
            helptext = helptext & "Sie werden in regelmäßigen Abständen zur Wartung aufgefordert. Sollte die Wartung nicht duchgeführt werden können, weil andere Benutzer an der Datenbank angemeldet sind, werden Sie zu einem späteren Zeitpunkt erneut zur Wartung aufgefordert." & vbNewLine & vbNewLine
            helptext = helptext & "Vor der Wartung wird eine Sicherungskopie der Datenbank erstellt (Dateiendung '.bak')." & vbNewLine
            helptext = helptext & "Sie können diese Kopie optional bis zur nächsten Wartung beibehalten." & vbNewLine
            helptext = helptext & "Beachten Sie bitte, dass sich die Datenbank-Kopie auf derselben Fetsplatte wie das Original befindet und deshalb eine regelmäßige Datensicherung nicht ersetzt."

            Me.SdsHelpButton1.HelpText = helptext
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Compacts the main Access database in place. The file is compacted into a sibling file with
    ''' the extension .cmp, the original is copied to .bak, and the .cmp file then overwrites the
    ''' original and is deleted. The shared connection Stg.oleCON is closed first, because
    ''' compaction needs the file free, and is reopened afterwards. On success the maintenance
    ''' counter is reset to 0 and saved. The dialog closes on every path.
    ''' </summary>
    Public Sub WartungMSAccess()
        Try
            Me.UltraProgressBar1.Value = 5
            Me.UltraProgressBar1.Refresh()

            ' Treated as the full path of the database file, since it is opened as a FileInfo and
            ' its extension is replaced below.
            Dim _ServerDB As String = CFG.Client.MainDB.DatabaseDirectory

            Dim sFileSrc As New FileInfo(_ServerDB)

            Me.UltraProgressBar1.Value = 10
            Me.UltraProgressBar1.Refresh()

            If sFileSrc.Exists Then
                Dim sNewFileName As String = sFileSrc.FullName

                Me.UltraProgressBar1.Value = 20
                Me.UltraProgressBar1.Refresh()

                Me.lblInfo.Text = "Datenbank komprimieren ..."
                Me.lblInfo.Refresh()

                Stg.oleCON.Close()

                ' Replaces only the extension: C:\Daten\main.mdb becomes C:\Daten\main.cmp. A
                ' leftover file from an earlier run is deleted because CompactDatabase does not
                ' write over an existing target.
                Dim sFileDst As String = sNewFileName.Substring(0, sNewFileName.Length - Len(sFileSrc.Extension)) & ".cmp"
                If File.Exists(sFileDst) Then File.Delete(sFileDst)

                Dim dbEngne As New JRO.JetEngine

                ' Source and target connection strings differ only in Data Source. UseAce12
                ' selects the ACE 12.0 provider with engine type 5 instead of Jet 4.0.
                If CFG.Client.MainDB.UseAce12 Then
                    dbEngne.CompactDatabase("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & _ServerDB & ";Jet OLEDB:Database Password=DB_PASSWORD;Jet OLEDB:Engine Type=5", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & sFileDst & ";Jet OLEDB:Database Password=DB_PASSWORD;Jet OLEDB:Engine Type=5")
                Else
                    dbEngne.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=DB_PASSWORD;Data Source=" & _ServerDB, "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=DB_PASSWORD;Data Source=" & sFileDst)
                End If

                Me.UltraProgressBar1.Value = 65
                Me.UltraProgressBar1.Refresh()

                Me.lblInfo.Text = "Dateien ersetzen ..."
                Me.lblInfo.Refresh()

                Dim cFile As New FileInfo(sFileDst)

                ' If no compacted file was created, the original stays untouched, yet the method
                ' still reopens the connection and resets the counter.
                If cFile.Exists Then
                    ' The .bak file is a copy of the original database, made before the original
                    ' is overwritten with the compacted .cmp file.
                    Dim sBakFileName As String = sNewFileName.Substring(0, sNewFileName.Length - Len(sFileSrc.Extension)) & ".bak"
                    sFileSrc.CopyTo(sBakFileName, True)
                    ' Grants full control to the group Jeder on the backup copy, and below on the
                    ' replaced original.
                    Stg.AddFileAccess(sBakFileName, "Jeder", FileSystemRights.FullControl)

                    Me.UltraProgressBar1.Value = 75
                    Me.UltraProgressBar1.Refresh()

                    cFile.CopyTo(sNewFileName, True)
                    Stg.AddFileAccess(sNewFileName, "Jeder", FileSystemRights.FullControl)

                    Me.UltraProgressBar1.Value = 85
                    Me.UltraProgressBar1.Refresh()

                    Me.lblInfo.Text = "Sicherungskopie entfernen ..."
                    Me.lblInfo.Refresh()
                    cFile.Delete()
                End If

                Me.UltraProgressBar1.Value = 90
                Me.UltraProgressBar1.Refresh()
                Me.lblInfo.Text = "Wartungsintervall setzen ..."
                Me.lblInfo.Refresh()

                Stg.oleCON.Open()
                ' Resets the counter that the error branch compares against 100.
                CFG.Globale.DbWartungsIndex = 0
                Stg.cdFaktura.speichern("StmEinstellungen")

                Me.UltraProgressBar1.Value = 100

                Me.Close()

            Else
                Stg.sdsMessage("Die Datenbank wurde möglicherweise entfernt oder umbenannt! Bitte prüfen Sie die Einstellungen der Datenbankverbindung.", MsgBoxStyle.Exclamation, "Achtung")
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            ' On any error the connection is reopened if it was left closed, and a failure to
            ' reopen is only reported. If DbWartungsIndex is above 100, ReturnText gets a warning
            ' for the caller; otherwise the label shows that maintenance is being cancelled. The
            ' dialog closes either way.
            Try
                If Stg.oleCON.State = System.Data.ConnectionState.Closed Then Stg.oleCON.Open()
            Catch exCon As Exception
                Stg.sdsMessage(exCon.Message)
            End Try
            If CFG.Globale.DbWartungsIndex > 100 Then
                ReturnText = " Die routinemäßige Datenbankwartung konnte seit längerer Zeit nicht mehr durchgeführt werden. Es wird empfohlen Kontakt zum Hersteller aufzunehmen."
            Else
                Me.lblInfo.Text = "Die routinemäßige Datenbankwartung abbrechen ..."

                Me.lblInfo.Refresh()
            End If

            Me.Close()

        End Try

    End Sub


    ''' <summary>
    ''' Compacts the file in AccCompFileName through AccessDatabaseCompacter, using this tab's
    ''' progress bar. The check box chooses between WartungMSAccess and WartungMSAccessNoBAK. The
    ''' returned flag becomes DialogResult OK or No, and either value closes a modally shown dialog.
    ''' </summary>
    Private Sub cmdComp_Click(sender As Object, e As EventArgs) Handles cmdComp.Click
        Try
            Dim dbComp As New ElroVio.priveVio.sdsHandler.AccessDatabaseCompacter

            If checkDBCompCopy.Checked Then
                If dbComp.WartungMSAccess(Me.AccCompFileName, Me.UltraProgressBar2, CFG.Client.MainDB.UseAce12) Then
                    Me.DialogResult = DialogResult.OK
                Else
                    Me.DialogResult = DialogResult.No
                End If
            Else
                If dbComp.WartungMSAccessNoBAK(Me.AccCompFileName, Me.UltraProgressBar2, CFG.Client.MainDB.UseAce12) Then
                    Me.DialogResult = DialogResult.OK
                Else
                    Me.DialogResult = DialogResult.No
                End If
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets Cancel explicitly so the caller can tell leaving without compaction from the No result
    ''' of a failed run.
    ''' </summary>
    Private Sub cmdCompExit_Click(sender As Object, e As EventArgs) Handles cmdCompExit.Click
        Try
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the constructor, so typDLG is already set. isLoading is cleared last, so events
    ''' raised while controls are filled are ignored. If an exception occurs before that point,
    ''' isLoading stays True and the two ValueChanged handlers keep ignoring changes.
    ''' </summary>
    Private Sub dlgSystem_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            setDesign()
            If typDLG = typInf.WartungDivDB Then
                Me.Text = "System"
                Me.UltraTabControl1.Tabs("dbcomp").Selected = True
                Me.setHELPWartung()
            ElseIf typDLG = typInf.SicherungMsSQL Then
                Me.Initialize_MSBACKUP()
            End If
            isLoading = False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
End Class
