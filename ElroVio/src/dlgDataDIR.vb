''' <summary>
''' Lets the user choose the folder that holds the program's data and stores it in the application
''' settings. Built with ChangeDIR true, it moves an existing data folder to a new place; otherwise
''' it sets the first folder and creates it if it is missing. The doChange flag is set only in the
''' constructor and steers both the OK and the Close handlers. In change mode, OK saves the running
''' configuration, copies it into the new folder and reloads it from there.
''' </summary>
Public Class dlgDataDIR
    Dim doChange As Boolean = False
    Public Sub New(Optional ByVal ChangeDIR As Boolean = False)
        InitializeComponent()
        Try
            ' A true ChangeDIR selects the relocation text and the stricter rules in the OK and
            ' Close handlers.
            If ChangeDIR Then
                UltraLabel1.Text = "Sie können das Programmdatenverzeichnis nachträglich ändern." + vbNewLine + vbNewLine + "Bitte stellen Sie sicher, dass Sie Bearbeitungsrecht für das Verzeichnis haben. Gegebenenfalls vorhandene Einstellungsdateien und die Datenbank sind manuell im neuen Verzeichnis auszutauschen. Denken Sie daran, gegebenenfalls auch die Datenbankverbindung anzupassen."
                doChange = True
            Else
                UltraLabel1.Text = "Bitte legen Sie das Datenverzeichnis fest, in dem Sie die (Start-) Datenbank sowie wichtige Programmparameter speichern möchten." _
                                 + vbNewLine + vbNewLine + "Das Verzeichnis muss sich auf Ihrem lokalen Rechner befinden, damit gewährleistet ist, dass die erforderlichen Arbeitstsplatzeinstellungen bei Programmstart immer zur Verfügung stehen." + vbNewLine + "Nehmen Sie dieses Verzeichnis bitte auch in Ihre regelmäßige Datensicherung auf."
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub dlgDataDIR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = ProgrammName
            ' The field starts with the current data directory, so OK without browsing keeps it.
            Me.SDSDataPath.Text = DirectoryApplicationData()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdDIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDIR.Click
        Try
            Dim d As New FolderBrowserDialog

            ' The path is only replaced on OK, so cancelling the folder browser keeps the previous
            ' text.
            If d.ShowDialog(Me) = DialogResult.OK Then
                SDSDataPath.Text = d.SelectedPath
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim dir As New IO.DirectoryInfo(Me.SDSDataPath.Text)
            ' In setup mode a missing folder is created. Refresh updates the cached Exists value
            ' so that the drive check below still runs.
            If Not dir.Exists And Not doChange Then
                dir.Create()
                dir.Refresh()
            ElseIf Not dir.Exists Then
                sdsMessage("Das Verzeichnis konnte nicht gefunden werden.", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            End If
            If dir.Exists Then
                ' The first character of the path is used as the drive letter. For example,
                ' "D:\Daten" checks drive D, and any drive that is not Fixed, such as a removable
                ' one, is rejected.
                Dim drv As New IO.DriveInfo(SDSDataPath.Text.Substring(0, 1))
                If drv.DriveType <> IO.DriveType.Fixed Then
                    sdsMessage("Bitte wählen Sie ein lokales Verzeichnis.", MsgBoxStyle.Exclamation, Nothing)
                    Exit Sub
                End If
            End If

            ' The setting is stored only after the checks pass. FullName turns a relative entry
            ' into an absolute path.
            My.Settings.ClientDataDirectory = dir.FullName
            My.Settings.Save()
            If doChange Then
                ' The running settings (with the user's) are written before they are copied, and then read from the new folder.
                CFG.User.SaveToExit()
                CFG.Client.speichern()
                CopyApplicationDataFile("CFG7.xml")
                CopyApplicationDataFile(DefaultDatabaseName)
                CopyApplicationDataFolder("GemeinsameDaten\")
                ' The client configuration is rebuilt on the new folder, then the active directory
                ' is read again after the saved setting.
                CFG.Client = New CFG.clsClientConfiguration(dir.FullName)
                ActiveDataDirectory = DirectoryApplicationData()
            End If
            ' Setting DialogResult closes the modal dialog with OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            If doChange Then
                Me.Close()
            Else
                ' In setup mode, leaving without a folder needs confirmation, since the program
                ' cannot start. Cancel keeps the dialog open.
                If sdsMessage("Wenn Sie ohne Angabe eines gültigen Datenverzeichnisses fortfahren kann das Programm nicht gestartet werden.", MsgBoxStyle.OkCancel, Nothing) = Windows.Forms.DialogResult.OK Then
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
