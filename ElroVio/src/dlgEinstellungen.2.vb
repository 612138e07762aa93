' Settings dialog whose constructor opens on the tab chosen by the caller and sets multi-line
' captions on three tabs. Most click handlers open a modal frmStamm dialog, each with its own
' typStamm value, and any exception is shown through sdsMessage. The design combo shows only its
' AliasName column, and a new selection is passed to RuntimeDesigner.setStyle. Value changes are
' ignored while isLoading is True, which is its starting value. Further handlers browse for a
' folder, copy a button's Tag into ElmeliaOF, and fill the info panel.
Imports SDS.Net
Imports SDS.Components.DesignManager
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports sdsCRM
Imports Infragistics.Win.UltraWinToolbars
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win

Partial Public Class dlgEinstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts True, so comboDesign_ValueChanged does nothing until this is set to False.
    ''' </summary>
    Private isLoading As Boolean = True
    Private ChangedVisibleInvoiceCols As Boolean = False

    Public Sub New(ByVal typ As typEinstellungen)


        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Try
            Me.PanelInfoText.BackColor = Color.White

            ' The enum value is cast and used as a zero-based tab index, so typ = 4 selects the
            ' tab captioned "Zahlungsverkehr / Mahnwesen" below. A value with no matching tab
            ' throws, and the Catch shows the message.
            Me.UltraTabControl1.Tabs(CInt(typ)).Selected = True
            ' vbNewLine splits the caption across two lines of the tab header.
            Me.UltraTabControl1.Tabs(1).Text = "Angebot - Auftrag -" & vbNewLine & "Rechnung"
            Me.UltraTabControl1.Tabs(2).Text = "Glas-" & vbNewLine & "Preislisten"
            Me.UltraTabControl1.Tabs(4).Text = "Zahlungsverkehr" & vbNewLine & "Mahnwesen"

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#Region "Sachkonten |Banken |Zahlungsziele |Anreden |Kategorien A |Mahnverfahren"
    Private Sub stammSK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stammSK.Click
        Try
            Dim dlg As New frmStamm(typStamm.Sachkonten)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub stammBank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stammBank.Click
        Try
            Dim dlg As New frmStamm(typStamm.Bank)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Both stammZZ1 and stammZZ2 open the same dialog.
    ''' </summary>
    Private Sub stammZZ1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stammZZ1.Click, stammZZ2.Click
        Try
            Dim dlg As New frmStamm(typStamm.Zahlungsgziele)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub stammAnrede_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stammAnrede.Click
        Try
            Dim dlg As New frmStamm(typStamm.Anrede)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub stammKatA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stammKatA.Click
        Try
            Dim dlg As New frmStamm(typStamm.KategorieA)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' stammMV1 and stammMV2 share this handler, so both open the same dialog.
    ''' </summary>
    Private Sub stammMV1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stammMV1.Click, stammMV2.Click
        Try
            Dim dlg As New frmStamm(typStamm.Mahnverfahren)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub stammTitel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stammTitel.Click
        Try
            Dim dlg As New frmStamm(typStamm.Titel)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub stammMWST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stammMWST.Click
        Try
            Dim dlg As New frmStamm(typStamm.MWST)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region


    Private Sub comboDesign_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles comboDesign.InitializeLayout
        Try

            ' The last visible column stretches to fill the combo's width.
            With e.Layout
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            End With
            With e.Layout.Override
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With
            ' Column headers are turned off because only one column stays visible.
            With e.Layout.Bands(0)
                .ColHeadersVisible = False
            End With
            For Each col As UltraGridColumn In e.Layout.Bands(0).Columns
                ' Not binds more loosely than =, so a column is hidden unless its Key is exactly
                ' "AliasName".
                col.Hidden = Not col.Key = "AliasName"
            Next
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub comboDesign_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboDesign.ValueChanged
        Try
            ' Assigning Value while isLoading is True raises this event too, so without this check
            ' setup would trigger a style change.
            If isLoading Then Return

            ' The selected value is converted to an Integer and passed to setStyle, which applies
            ' it at once rather than on save.
            Call SDS.Components.DesignManager.RuntimeDesigner.setStyle(CInt(comboDesign.Value))

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub pfdShared_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles pfdShared.EditorButtonClick
        Try
            Dim ofd As New FolderBrowserDialog
            With ofd
                ' The dialog opens at the path already in the field. On Cancel the field keeps its
                ' old text.
                .SelectedPath = pfdShared.Text
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    pfdShared.Text = .SelectedPath
                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Three buttons share this handler, and each one stores its choice in Tag.
    ''' </summary>
    Private Sub cmdElmeliaOF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElmeliaOF2.Click, cmdElmeliaOF1.Click, cmdElmeliaOF3.Click
        Try
            ' The cast succeeds only for UltraButton senders. Any other sender throws, and the
            ' Catch shows the message.
            Dim obj As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ElmeliaOF.Value = obj.Tag
            ' The editor button must have the key "aof", or the cast fails on Nothing. CloseUp
            ' closes the dropdown once a value is picked.
            Dim eb As Infragistics.Win.UltraWinEditors.DropDownEditorButton = CType(ElmeliaOF.ButtonsRight("aof"), Infragistics.Win.UltraWinEditors.DropDownEditorButton)
            eb.CloseUp()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub setTextGroup()
        Try
            Me.InfoThema.Text = "Allgemein"
            ' Clearing first means the Selection insert below replaces the old content instead of
            ' adding to it.
            Me.txcInfo.Text = ""
            Me.txcInfo.Selection.Text = melteLix.StringResources.InfoEinstellungenAllgemein & vbNewLine
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

End Class
