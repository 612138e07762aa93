' Declares the selection enums for the statistics form (evaluation kinds, calculation modes,
' report kinds, statistic types, tables, groups and lists) and a nested exporter that writes an
' UltraGrid to an .xls workbook picked in a save dialog. While the grid is exported, the
' CellExported handler rewrites the cells of the "nr" and "irnr" columns as formatted numbers that
' depend on the row's "Datum" date.
Partial Public Class frmStatistik
    Inherits System.Windows.Forms.Form

    Private Enum typAuswertung
        Statistik
        Listen
        Berichte
    End Enum
    Private Enum typCalc
        Differenz
        Prozent
        ProzentDifferenz
    End Enum
    Private Enum typBericht
        Gesamt
        Konten
        Einzelbuchungen
        EinzelbuchungenKonto
    End Enum
  Public Enum typStatistik
    GesamtUmsatz
    GesamtZahlungseingang
    Zahlungsgeingang_nachKonten
    Zahlungsgausgang_nachKonten
    BelegSummen
    BelegAnzahl
    KundenRechnungsUmsatz
    KundenZahlungseingang
    KundenStorno
    KundenAusbuchungen
  End Enum
  ' #################################################################################################################################
  Public Enum typStatistikTabelle
    Allgemein
    Kunden
    Zahlungsverkehr
  End Enum
  ' #################################################################################################################################
  Public Enum typStatisticGruppe
    GesamtStatistik
    KundenStatistik
    Organistaion
    KundenBenutzerdefiniert
  End Enum

  ' #################################################################################################################################
  Public Enum typListe
    OPListe
    RAB
    Storno
    Zahlungsausgang
  End Enum

  ' #################################################################################################################################
  Partial Private Class InvoiceListExcelExporter
    Private WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    ''' <summary>
    ''' Formatter used by the CellExported handler to turn a numeric value plus a date into the text
    ''' written to the sheet.
    ''' </summary>
    Private BNF As sdsConfiguration.InvoiceNumberFormat

    ' ##############################################################################################################################
    Public Sub exportExcel(ByVal G As Infragistics.Win.UltraWinGrid.UltraGrid, Optional ByVal SheetName As String = "Mappe1", Optional ByVal OpenDocument As Boolean = False)
      Try
        Dim fDialog As New SaveFileDialog
        With fDialog
          Dim myWorkBook As Infragistics.Documents.Excel.Workbook
          Dim myWorkSheet As Infragistics.Documents.Excel.Worksheet
          .AddExtension = True
          .Filter = "MS Excel-Dokument (*.xls)|*.xls"
          ' If the user cancels the dialog, nothing is exported or saved.
          If .ShowDialog = Windows.Forms.DialogResult.OK Then
            myWorkBook = New Infragistics.Documents.Excel.Workbook
            myWorkSheet = myWorkBook.Worksheets.Add(SheetName)
            ' Cells are written as plain values rather than formulas.
            Me.UltraGridExcelExporter1.ExportFormulas = False
            Me.UltraGridExcelExporter1.Export(G, myWorkBook)
            myWorkBook.Save(.FileName)
            If OpenDocument Then
              Dim chk As New IO.FileInfo(.FileName)
              ' The file is started with its associated program only if it really exists after
              ' saving.
              If chk.Exists Then
                Process.Start(.FileName)
              End If
            End If
          End If
        End With
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      End Try

    End Sub

    ' ##############################################################################################################################
    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
      Try

        ' The key comparison ignores case, so a column keyed "IrNr" or "NR" is reformatted too.
        If e.GridColumn.Key.ToLower = "nr" Or e.GridColumn.Key.ToLower = "irnr" Then
          ' The cell value must convert to Long and the row needs a "Datum" cell convertible to
          ' Date. If either conversion fails, the catch block writes a marker instead.
          e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = _
          BNF.NumberToFormattedString(CLng(e.Value), CDate(e.GridRow.Cells("Datum").Value))
        End If

      Catch ex As Exception
        ' Only this one cell gets the marker. The rest of the export carries on.
        e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "-Fehler-"
      End Try

    End Sub

  End Class

End Class
