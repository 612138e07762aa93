' Compacts a Microsoft Access database file through the JRO JetEngine COM object, using the ACE
' 12.0 provider when UseAce12 is True and the Jet 4.0 provider otherwise. Each WartungMSAccess
' overload writes the compacted copy to a .cmp file next to the source, copies it to the .bak file
' of the same name and deletes the .cmp, so the source file itself is left as it is. The
' WartungMSAccessNoBAK overloads compact straight into the .bak name and delete that file again
' afterwards. The overloads differ only in whether a password is passed in and whether an
' UltraStatusPanel or an UltraProgressBar shows progress. All of them return a Boolean and keep
' the message of a caught exception in errtext.
Option Strict Off
Imports System.IO
Imports JRO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinStatusBar

Namespace priveVio.sdsHandler
	Public Class AccessDatabaseCompacter
		''' <summary>
		''' Holds the message of the most recent exception caught by any overload; each failure
		''' overwrites it and a success does not clear it.
		''' </summary>
		Private errtext As String = ""
		''' <summary>
		''' Uses the built-in password. Returns True once the .bak file holds the compacted copy and
		''' False if any step throws. When the source file does not exist no Return is reached, so
		''' the function ends with the Boolean default of False.
		''' </summary>
		Public Function WartungMSAccess(ByVal accessFileName As String, ByVal UseAce12 As Boolean) As Boolean
			Try
				' The wait cursor covers the blocking COM call; the success path and the Catch
				' both set it back to the default.
				Cursor.Current = Cursors.WaitCursor
				Dim testDBInfo As New FileInfo(accessFileName)
				If testDBInfo.Exists() = True Then

					' ---> backup Version
					Dim accessFileNameBak As String = Path.ChangeExtension(accessFileName, ".bak")

					' ---> compress Version
					Dim accessFileNameCmp As String = Path.ChangeExtension(accessFileName, ".cmp")
					' JRO's CompactDatabase will not write over an existing destination, so a .cmp
					' left by an earlier failed run is removed first. For example, C:\Data\app.mdb
					' gives C:\Data\app.cmp as the temporary file and C:\Data\app.bak as the final
					' copy.
					If File.Exists(accessFileNameCmp) Then File.Delete(accessFileNameCmp)

					Dim jetEngine As New JRO.JetEngine()

					' Both connection strings name the same provider and password: the first opens
					' the source, and the second describes the new file, which is created with
					' that password.
					If UseAce12 = True Then
						' Each string is split so that "Jet OLEDB:Engine" and " Type=5" join into
						' one property; the space must stay on exactly one side of the break.
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileName + ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine" _
							+ " Type=5", _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileNameCmp + ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine " _
							+ "Type=5")
					Else
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & accessFileName, _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & accessFileNameCmp)
					End If

					' ---> copy to backup Version
					Dim accessDBInfo As New FileInfo(accessFileNameCmp)
					' Overwrite True replaces a .bak from an earlier run. Copying and then
					' deleting the .cmp leaves the compacted database only under the .bak name.
					accessDBInfo.CopyTo(accessFileNameBak, True)
					accessDBInfo.Delete()	' ---> Remove temp copy
					Cursor.Current = Cursors.Default
					Return True
				End If
			Catch ex As Exception
				Cursor.Current = Cursors.Default
				' Failures from the file checks, the COM call or the copy all end here. A partial
				' .cmp can remain, and the delete at the start of the next run removes it.
				errtext = ex.Message
				Return False
			End Try
		End Function
		''' <summary>
		''' Follows the same sequence as the overload above, but PWD is inserted into both
		''' connection strings unchanged, so it must not contain a semicolon.
		''' </summary>
		Public Function WartungMSAccess(ByVal accessFileName As String, ByVal PWD As String, ByVal UseAce12 As Boolean) As Boolean
			Try
				Cursor.Current = Cursors.WaitCursor
				Dim testDBInfo As New FileInfo(accessFileName)
				If testDBInfo.Exists() = True Then

					' ---> backup Version
					Dim accessFileNameBak As String = Path.ChangeExtension(accessFileName, ".bak")

					' ---> compress Version
					Dim accessFileNameCmp As String = Path.ChangeExtension(accessFileName, ".cmp")
					If File.Exists(accessFileNameCmp) Then File.Delete(accessFileNameCmp)

					Dim jetEngine As New JRO.JetEngine()

					If UseAce12 = True Then
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileName + ";Jet OLEDB:Database Password=" & PWD & ";Jet OLEDB:Engine" _
							+ " Type=5", _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileNameCmp + ";Jet OLEDB:Database Password=" & PWD & ";Jet OLEDB:Engine " _
							+ "Type=5")
					Else
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & PWD & ";Data Source=" & accessFileName, _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & PWD & ";Data Source=" & accessFileNameCmp)
					End If

					' ---> copy to backup Version
					Dim accessDBInfo As New FileInfo(accessFileNameCmp)
					accessDBInfo.CopyTo(accessFileNameBak, True)
					accessDBInfo.Delete()	' ---> Remove temp copy
					Cursor.Current = Cursors.Default
					Return True
				End If
			Catch ex As Exception
				Cursor.Current = Cursors.Default
				errtext = ex.Message
				Return False
			End Try
		End Function
		''' <summary>
		''' Uses the built-in password and reports progress on a status-bar panel. With Maximum 4
		''' the value goes to 1 after the existence check, 2 after compaction, 3 after the copy and
		''' 4 after the .cmp is deleted, then back to 0. When the file is missing this overload
		''' returns False explicitly.
		''' </summary>
		Public Function WartungMSAccess(ByVal accessFileName As String, ByVal SProgress As UltraStatusPanel, ByVal UseAce12 As Boolean) As Boolean
			Try
				Cursor.Current = Cursors.WaitCursor
				' A Nothing panel throws here, inside the Try, so the Catch restores the cursor
				' and returns False.
				With SProgress.ProgressBarInfo
					.Value = 0
					.Maximum = 4
				End With
				Dim testDBInfo As New FileInfo(accessFileName)
				If testDBInfo.Exists() = True Then
					SProgress.ProgressBarInfo.Value = 1

					' ---> backup Version
					Dim accessFileNameBak As String = Path.ChangeExtension(accessFileName, ".bak")

					' ---> compress Version
					Dim accessFileNameCmp As String = Path.ChangeExtension(accessFileName, ".cmp")
					If File.Exists(accessFileNameCmp) Then File.Delete(accessFileNameCmp)
					Dim jetEngine As New JRO.JetEngine()

					If UseAce12 = True Then
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileName + ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine" _
							+ " Type=5", _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileNameCmp + ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine " _
							+ "Type=5")
					Else
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & accessFileName, _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & accessFileNameCmp)
					End If
					SProgress.ProgressBarInfo.Value = 2

					' ---> copy to backup Version
					Dim accessDBInfo As New FileInfo(accessFileNameCmp)
					accessDBInfo.CopyTo(accessFileNameBak, True)
					SProgress.ProgressBarInfo.Value = 3

					accessDBInfo.Delete()	' ---> Remove temp copy
					SProgress.ProgressBarInfo.Value = 4
					Cursor.Current = Cursors.Default
					' The panel is reset only on success. On the missing-file path and in the
					' Catch it keeps the last value it reached.
					SProgress.ProgressBarInfo.Value = 0
					Return True
				End If
				Cursor.Current = Cursors.Default
				Return False
			Catch ex As Exception
				Cursor.Current = Cursors.Default
				errtext = ex.Message
				Return False
			End Try
		End Function
		''' <summary>
		''' Password variant of the status-panel overload, with the same steps and progress values;
		''' PWD must not contain a semicolon.
		''' </summary>
		Public Function WartungMSAccess(ByVal accessFileName As String, ByVal PWD As String, ByVal SProgress As UltraStatusPanel, ByVal UseAce12 As Boolean) As Boolean
			Try
				Cursor.Current = Cursors.WaitCursor
				With SProgress.ProgressBarInfo
					.Value = 0
					.Maximum = 4
				End With
				Dim testDBInfo As New FileInfo(accessFileName)
				If testDBInfo.Exists() = True Then
					SProgress.ProgressBarInfo.Value = 1

					' ---> backup Version
					Dim accessFileNameBak As String = Path.ChangeExtension(accessFileName, ".bak")

					' ---> compress Version
					Dim accessFileNameCmp As String = Path.ChangeExtension(accessFileName, ".cmp")
					If File.Exists(accessFileNameCmp) Then File.Delete(accessFileNameCmp)
					Dim jetEngine As New JRO.JetEngine()

					If UseAce12 = True Then
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileName + ";Jet OLEDB:Database Password=" & PWD & ";Jet OLEDB:Engine" _
							+ " Type=5", _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileNameCmp + ";Jet OLEDB:Database Password=" & PWD & ";Jet OLEDB:Engine " _
							+ "Type=5")
					Else
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & PWD & ";Data Source=" & accessFileName, _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & PWD & ";Data Source=" & accessFileNameCmp)
					End If
					SProgress.ProgressBarInfo.Value = 2

					' ---> copy to backup Version
					Dim accessDBInfo As New FileInfo(accessFileNameCmp)
					accessDBInfo.CopyTo(accessFileNameBak, True)
					SProgress.ProgressBarInfo.Value = 3

					accessDBInfo.Delete()	' ---> Remove temp copy
					SProgress.ProgressBarInfo.Value = 4
					Cursor.Current = Cursors.Default
					SProgress.ProgressBarInfo.Value = 0
					Return True
				End If
				Cursor.Current = Cursors.Default
				Return False
			Catch ex As Exception
				Cursor.Current = Cursors.Default
				errtext = ex.Message
				Return False
			End Try
		End Function
		''' <summary>
		''' Progress-bar variant with the built-in password. With Step 1 and Maximum 4, each
		''' PerformStep adds one: 1 after the existence check, 2 after compaction, 3 after the copy
		''' and 4 after the .cmp is deleted.
		''' </summary>
		Public Function WartungMSAccess(ByVal accessFileName As String, ByVal Progress As UltraWinProgressBar.UltraProgressBar, ByVal UseAce12 As Boolean) As Boolean
			Try
				Cursor.Current = Cursors.WaitCursor
				With Progress
					.Value = 0
					.Maximum = 4
					.Step = 1
				End With
				Dim testDBInfo As New FileInfo(accessFileName)
				If testDBInfo.Exists() = True Then
					Progress.PerformStep()


					' ---> backup Version
					Dim accessFileNameBak As String = Path.ChangeExtension(accessFileName, ".bak")

					' ---> compress Version
					Dim accessFileNameCmp As String = Path.ChangeExtension(accessFileName, ".cmp")
					If File.Exists(accessFileNameCmp) Then File.Delete(accessFileNameCmp)

					Dim jetEngine As New JRO.JetEngine()

					If UseAce12 = True Then
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileName + ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine" _
							+ " Type=5", _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileNameCmp + ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine " _
							+ "Type=5")
					Else
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & accessFileName, _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & accessFileNameCmp)
					End If
					Progress.PerformStep()

					' ---> copy to backup Version
					Dim accessDBInfo As New FileInfo(accessFileNameCmp)
					accessDBInfo.CopyTo(accessFileNameBak, True)
					Progress.PerformStep()
					accessDBInfo.Delete()	' ---> Remove temp copy
					Progress.PerformStep()
					' The four steps have already brought Value to 4. The reset to 0 right after
					' clears the bar for the next call.
					Progress.Value = 4
					Cursor.Current = Cursors.Default
					Progress.Value = 0
					Return True
				End If
				Cursor.Current = Cursors.Default
				Return False
			Catch ex As Exception
				' This overload also clears the bar on failure, so a partly filled bar does not
				' stay visible.
				Progress.Value = 0
				Cursor.Current = Cursors.Default
				errtext = ex.Message
				Return False
			End Try
		End Function
		''' <summary>
		''' Password variant of the progress-bar overload. Its Catch does not reset the bar, so the
		''' bar stays at the last step reached.
		''' </summary>
		Public Function WartungMSAccess(ByVal accessFileName As String, ByVal PWD As String, ByVal Progress As UltraWinProgressBar.UltraProgressBar, ByVal UseAce12 As Boolean) As Boolean
			Try
				Cursor.Current = Cursors.WaitCursor
				With Progress
					.Value = 0
					.Maximum = 4
					.Step = 1
				End With
				Dim testDBInfo As New FileInfo(accessFileName)
				If testDBInfo.Exists() = True Then
					Progress.PerformStep()


					' ---> backup Version
					Dim accessFileNameBak As String = Path.ChangeExtension(accessFileName, ".bak")

					' ---> compress Version
					Dim accessFileNameCmp As String = Path.ChangeExtension(accessFileName, ".cmp")
					If File.Exists(accessFileNameCmp) Then File.Delete(accessFileNameCmp)

					Dim jetEngine As New JRO.JetEngine()

					If UseAce12 = True Then
						' Uses the same two ACE connection strings as the other overloads, written
						' on one line, so "Engine Type=5" needs no split.
						jetEngine.CompactDatabase("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileName + ";Jet OLEDB:Database Password=" & PWD & ";Jet OLEDB:Engine Type=5", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileNameCmp + ";Jet OLEDB:Database Password=" & PWD & ";Jet OLEDB:Engine Type=5")
					Else
						jetEngine.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & PWD & ";Data Source=" & accessFileName, "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & PWD & ";Data Source=" & accessFileNameCmp)
					End If
					Progress.PerformStep()

					' ---> copy to backup Version
					Dim accessDBInfo As New FileInfo(accessFileNameCmp)
					accessDBInfo.CopyTo(accessFileNameBak, True)
					Progress.PerformStep()
					accessDBInfo.Delete()	' ---> Remove temp copy
					Progress.PerformStep()
					Progress.Value = 4
					Cursor.Current = Cursors.Default
					Progress.Value = 0
					Return True
				End If
				Cursor.Current = Cursors.Default
				Return False
			Catch ex As Exception
				Cursor.Current = Cursors.Default
				errtext = ex.Message
				Return False
			End Try
		End Function
		''' <summary>
		''' Compacts directly into the .bak path instead of a .cmp file, then deletes that path once
		''' CompactDatabase returns. When the source is missing control leaves the Try without a
		''' Return, so the result is the Boolean default of False.
		''' </summary>
		Public Function WartungMSAccessNoBAK(ByVal accessFileName As String, ByVal UseAce12 As Boolean) As Boolean
			Try
				Cursor.Current = Cursors.WaitCursor
				Dim testDBInfo As New FileInfo(accessFileName)
				If testDBInfo.Exists() = True Then

					' ---> compress Version
					Dim accessFileNameBak As String = Path.ChangeExtension(accessFileName, ".bak")
					Dim accessDBInfo As New FileInfo(accessFileNameBak)
					' The old .bak must be removed before compaction because the destination may
					' not exist yet. A locked file throws here and goes to the Catch.
					If accessDBInfo.Exists Then accessDBInfo.Delete()
					Dim jetEngine As New JRO.JetEngine()

					If UseAce12 = True Then
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileName + ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine" _
							+ " Type=5", _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileNameBak + ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine " _
							+ "Type=5")
					Else
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & accessFileName, _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & accessFileNameBak)
					End If

					' Removes the file that CompactDatabase wrote to the .bak path.
					If accessDBInfo.Exists Then accessDBInfo.Delete()	' ---> Remove temp copy
					Cursor.Current = Cursors.Default
					Return True
				End If
				Cursor.Current = Cursors.Default
			Catch ex As Exception
				Cursor.Current = Cursors.Default
				errtext = ex.Message
				Return False
			End Try
		End Function
		''' <summary>
		''' Password variant of WartungMSAccessNoBAK; pwd goes into both connection strings
		''' unchanged.
		''' </summary>
		Public Function WartungMSAccessNoBAK(ByVal accessFileName As String, ByVal pwd As String, ByVal UseAce12 As Boolean) As Boolean
			Try
				Cursor.Current = Cursors.WaitCursor
				Dim testDBInfo As New FileInfo(accessFileName)
				If testDBInfo.Exists() = True Then

					' ---> compress Version
					Dim accessFileNameBak As String = Path.ChangeExtension(accessFileName, ".bak")
					Dim accessDBInfo As New FileInfo(accessFileNameBak)
					If accessDBInfo.Exists Then accessDBInfo.Delete()
					Dim jetEngine As New JRO.JetEngine()

					If UseAce12 = True Then
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileName + ";Jet OLEDB:Database Password=" & pwd & ";Jet OLEDB:Engine" _
							+ " Type=5", _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileNameBak + ";Jet OLEDB:Database Password=" & pwd & ";Jet OLEDB:Engine " _
							+ "Type=5")
					Else
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & pwd & ";Data Source=" & accessFileName, _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & pwd & ";Data Source=" & accessFileNameBak)
					End If

					If accessDBInfo.Exists Then accessDBInfo.Delete()	' ---> Remove temp copy
					Cursor.Current = Cursors.Default
					Return True
				End If
				Cursor.Current = Cursors.Default
			Catch ex As Exception
				Cursor.Current = Cursors.Default
				errtext = ex.Message
				Return False
			End Try
		End Function
		''' <summary>
		''' Progress-bar variant with Maximum 5. PerformStep runs twice before the existence check
		''' and three more times: after the old .bak is removed, after compaction and after the
		''' final delete. The bar is reset to 0 on every exit, whether success, missing file or
		''' Catch.
		''' </summary>
		Public Function WartungMSAccessNoBAK(ByVal accessFileName As String, ByVal Progress As UltraWinProgressBar.UltraProgressBar, ByVal UseAce12 As Boolean) As Boolean
			Try
				Cursor.Current = Cursors.WaitCursor
				With Progress
					.Value = 0
					.Maximum = 5
				End With
				' Step is not set in this overload, so each call adds whatever the control's Step
				' property already holds.
				Progress.PerformStep()
				Dim testDBInfo As New FileInfo(accessFileName)
				Progress.PerformStep()
				If testDBInfo.Exists() = True Then

					' ---> compress Version
					Dim accessFileNameBak As String = Path.ChangeExtension(accessFileName, ".bak")
					Dim accessDBInfo As New FileInfo(accessFileNameBak)
					If accessDBInfo.Exists Then accessDBInfo.Delete()
					Progress.PerformStep()
					Dim jetEngine As New JRO.JetEngine()

					If UseAce12 = True Then
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileName + ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine Type=5", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + _
							accessFileNameBak + ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine Type=5")
					Else
						jetEngine.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & accessFileName, _
												   "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & accessFileNameBak)
					End If
					Progress.PerformStep()

					If accessDBInfo.Exists Then accessDBInfo.Delete()	' ---> Remove temp copy
					Progress.PerformStep()
					Cursor.Current = Cursors.Default
					Progress.Value = 0
					Return True
				End If
				Cursor.Current = Cursors.Default
				Progress.Value = 0
			Catch ex As Exception
				Progress.Value = 0
				Cursor.Current = Cursors.Default
				errtext = ex.Message
				Return False
			End Try
		End Function
		''' <summary>
		''' Password variant with Maximum 4. PerformStep runs once before the existence check and
		''' four more times on the success path, and the bar is reset to 0 on every exit.
		''' </summary>
		Public Function WartungMSAccessNoBAK(ByVal accessFileName As String, ByVal pwd As String, ByVal Progress As UltraWinProgressBar.UltraProgressBar, ByVal UseAce12 As Boolean) As Boolean
			Try
				Cursor.Current = Cursors.WaitCursor

				With Progress
					.Value = 0
					.Maximum = 4
				End With
				Progress.PerformStep()
				Dim testDBInfo As New FileInfo(accessFileName)
				If testDBInfo.Exists() = True Then

					' ---> compress Version
					Dim accessFileNameBak As String = Path.ChangeExtension(accessFileName, ".bak")
					Dim accessDBInfo As New FileInfo(accessFileNameBak)
					Progress.PerformStep()
					If accessDBInfo.Exists Then accessDBInfo.Delete()
					Progress.PerformStep()
					Dim jetEngine As New JRO.JetEngine()

					If UseAce12 = True Then
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileName + ";Jet OLEDB:Database Password=" & pwd & ";Jet OLEDB:Engine" _
							+ " Type=5", _
							"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + accessFileNameBak + ";Jet OLEDB:Database Password=" & pwd & ";Jet OLEDB:Engine " _
							+ "Type=5")
					Else
						jetEngine.CompactDatabase( _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & pwd & ";Data Source=" & accessFileName, _
							"Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & pwd & ";Data Source=" & accessFileNameBak)
					End If
					Progress.PerformStep()

					If accessDBInfo.Exists Then accessDBInfo.Delete()	' ---> Remove temp copy
					Progress.PerformStep()
					Cursor.Current = Cursors.Default
					Progress.Value = 0
					Return True
				End If
				Cursor.Current = Cursors.Default
				Progress.Value = 0
			Catch ex As Exception
				Cursor.Current = Cursors.Default
				Progress.Value = 0

				errtext = ex.Message
				Return False
			End Try
		End Function
	End Class
End Namespace
