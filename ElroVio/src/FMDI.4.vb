' Moves articles from the price-list grid GridArtikel into the active MDI child (FChild) as new
' article rows, and handles the insulating-glass combinations and the form's close events. Each
' add path follows the same sequence. It creates a row with frmA.newArtikelRow, copies the
' price-list identity from ComboWGP's selected row and fills aTyp, aData, text, thickness, price
' keys and unit. It then commits with Update and sets the child's activeArtikelPos.
' PreislistenSignatur is derived from ComboWGP and selects the list-specific branches. For Elmelia
' product 6, a handler attached at runtime stores the active AID in cmdElmeliaIso.Tag, and
' cmdElmeliaIso_Click later reads it.
Imports System.Math
Imports System.Runtime.Serialization.Formatters.Binary
Imports Infragistics.Win.UltraWinGrid
Imports SDS.CLS
Imports ElroVio.Fkts
Imports ElroVio.FChild
Imports ElroVio.Types


Partial Public Class FMDI
  Inherits System.Windows.Forms.Form

#Region "Artikel - Preise - Positionen - übergeben"

  ''' <summary>
  ''' Does nothing unless GridArtikel has an active data row and a child form is open. Any exception
  ''' is caught and shown as a message titled "Artikelposition: Datenübergabe" rather than
  ''' propagated.
  ''' </summary>
  Public Sub addArtikelPos(Optional ByVal PID As Long = 0, Optional ByVal Nr As Int32 = 0)
    Try
      With GridArtikel
        If Not .ActiveRow Is Nothing Then
          If .ActiveRow.IsDataRow Then
            If Not Me.ActiveMdiChild Is Nothing Then
              Dim frmA As FChild = CType(Me.ActiveMdiChild, FChild)
              Dim R_A As UltraGridRow
              R_A = frmA.newArtikelRow()
              frmA.resetAufmassCalc()

              ' The price-list fields come from ComboWGP's selected row, not from the article row.
              ' If no entry is selected this throws, and the catch below handles it.
              R_A.Cells("plID").Value = ComboWGP.SelectedRow.Cells("WgpID").Value

              ' A DBNull Version is stored as 0, so plVersion always holds a number on this path.
              If IsDBNull(ComboWGP.SelectedRow.Cells("Version").Value) Then
                R_A.Cells("plVersion").Value = 0
              Else
                R_A.Cells("plVersion").Value = ComboWGP.SelectedRow.Cells("Version").Value
              End If

              R_A.Cells("plTyp").Value = ComboWGP.SelectedRow.Cells("tp").Value


              R_A.Cells("aTyp").Value = 0
              ' aData holds a serialized integer: the selected product for Elmelia and Gothaer,
              ' the article key for StLBZ. Other price lists leave aData unset, and aTyp stays 0.
              If PreislistenSignatur = PreislistenVerzeichnis.Elmelia Then
                R_A.Cells("aData").Value = BinaryIntegerToByte(CInt(ComboProdukt.Value))
              ElseIf PreislistenSignatur = PreislistenVerzeichnis.Gothaer Then
                R_A.Cells("aData").Value = BinaryIntegerToByte(CInt(ComboProdukt.Value))
              ElseIf PreislistenSignatur = PreislistenVerzeichnis.StLBZ Then
                R_A.Cells("aData").Value = BinaryIntegerToByte(CInt(.ActiveRow.Cells("keyArtikel").Value))
              End If
              ' Joins the extra group text, the article text and the unit when the band has an
              ' Einheit column. Trim removes the outer spaces the concatenation leaves when a part
              ' is blank.
              If .ActiveRow.Band.Columns.Exists("Einheit") Then
                R_A.Cells("Bezeichnung").Value = Trim(ProduktGruppeZusatztext & " " & .ActiveRow.Cells("Bezeichnung").Value.ToString & " " & .ActiveRow.Cells("Einheit").Value.ToString)
              Else
                R_A.Cells("Bezeichnung").Value = Trim(ProduktGruppeZusatztext & " " & .ActiveRow.Cells("Bezeichnung").Value.ToString)
              End If
              R_A.Cells("ArtID").Value = .ActiveRow.Cells("AID").Value
              R_A.Cells("Dicke").Value = CType(.ActiveRow, UltraGridRow).get_Cell_Double("Dicke")
              ' keyS is read as an integer and treated as the graduated-price kind. It is written
              ' to the row's keyP cell and later decides whether customer price-group pricing
              ' applies.
              Dim SP As clsDataPreislisten.typStaffelPreis = CType(.ActiveRow, UltraGridRow).get_Cell_Integer("keyS")
              R_A.Cells("keyP").Value = CInt(SP)
              R_A.Cells("keyA").Value = .ActiveRow.Cells("keyA").Value
              R_A.Cells("BMin").Value = CType(.ActiveRow, UltraGridRow).get_Cell_Double("BestellMin")

              ' Any nonzero keyZ gives azeit 100; zero gives 0.
              If CType(.ActiveRow, UltraGridRow).get_Cell_Integer("keyZ") = 0 Then
                R_A.Cells("azeit").Value = 0
              Else
                R_A.Cells("azeit").Value = 100
              End If

              ' Elmelia prices are VK times the location factor, formatted to two decimals. For
              ' example, VK 12.50 with factor 1.10 gives 13.75. Other lists ignore the factor.
              If PreislistenSignatur = PreislistenVerzeichnis.Elmelia Then
                R_A.Cells("StückPreis").Value = FormatNumber(.ActiveRow.Cells("VK").Value * CFG.Globale.ElmeliaOrtsfaktor, 2)
              Else
                ' The price type comes from the grid's own keyP column, which differs from the
                ' keyS value written to the row's keyP cell above.
                Dim keyP As typPreis = CType(.ActiveRow, UltraGridRow).get_Cell_Integer("keyP")
                If keyP = typPreis.RichtWertTabelle Then
                  ' A guide-value row multiplies the value looked up by the VKRW id with VK,
                  ' rounded to two decimals. For example, 1.2 times VK 10 gives 12.00.
                  R_A.Cells("StückPreis").Value = FormatNumber(PreisListe.getRichtwertFromID(CLng(.ActiveRow.Cells("VKRW").Value)) * .ActiveRow.Cells("VK").Value, 2)
                ElseIf keyP = typPreis.Staffelpreis And SP = clsDataPreislisten.typStaffelPreis.PreisGruppeKunde Then
                  ' The customer price group comes from the child's PG control. A lookup result of
                  ' 0 falls back to the article's VK.
                  R_A.Cells("StückPreis").Value = PreisListe.getStaffelPG(CInt(frmA.PG.Value), CLng(.ActiveRow.Cells("AID").Value))
                  If R_A.Cells("StückPreis").Value = 0 Then R_A.Cells("StückPreis").Value = .ActiveRow.Cells("VK").Value
                Else
                  R_A.Cells("StückPreis").Value = .ActiveRow.Cells("VK").Value
                End If
              End If

              ' A DBNull price becomes 0. Otherwise a nonzero child margin percentage scales the
              ' price. For example, 13.75 with margin 20 gives Round(13.75 × 1.2, 2) = 16.50.
              If IsDBNull(R_A.Cells("StückPreis").Value) Then
                R_A.Cells("StückPreis").Value = 0
              Else
                If Not frmA.InstanceMarge.Value = 0 Then
                  R_A.Cells("StückPreis").Value = Round(R_A.Cells("StückPreis").Value * ((100 + frmA.InstanceMarge.Value) / 100), 2)
                End If
              End If

              'Aufmaß-Textausgabe als Mengeneinheit-Default
              If .ActiveRow.Cells("ME").Value.ToString = "" Then
                R_A.Cells("ME").Value = CFG.Globale.textMengeneinheit
              Else
                R_A.Cells("ME").Value = CStr(.ActiveRow.Cells("ME").Value.ToString)
              End If

              ' MWSt is copied from the article only when the document sets no VAT rate of its own. Otherwise the new
              ' row keeps the value it was created with.
              If frmA.MWST_hatBelegVorgabe(True) = False Then
                R_A.Cells("MWSt").Value = CType(.ActiveRow, UltraGridRow).get_Cell_Double("MWST")
              End If

              ' The position uses the general parameter type and the article's AID. It is assigned
              ' before calcArtikelPreise runs and before the row is committed with Update.
              frmA.activeArtikelPos = New clsArtikelPosBase(CType(ComboWGP.SelectedRow.Cells("WgpID").Value, Long), CType(ComboWGP.SelectedRow.Cells("tp").Value, typPreisliste), CType(ComboWGP.SelectedRow, UltraGridRow).get_Cell_Integer("Version"), clsArtikelPosBase.typArtikelParameter.Allgemein, CLng(.ActiveRow.Cells("AID").Value))

              frmA.calcArtikelPreise()
              R_A.Update()

              ' An image is attached only when the checkbox is set and the price list returns one.
              ' The blob is keyed by the new row's own AID cell, not by ArtID. The second Update
              ' commits the Bild flag, and the Img column is made visible.
              If Me.checkSetIMG.Checked Then
                Dim blob() As Byte = PreisListe.getArtikelImage(CLng(.ActiveRow.Cells("AID").Value))
                If Not blob Is Nothing Then
                  frmA.clsP.add_ArtikelBild(blob, CLng(R_A.Cells("AID").Value))
                  R_A.Cells("Bild").Value = 1
                  R_A.Update()
                  R_A.Band.Columns("Img").Hidden = False
                End If
              End If
            End If
          End If
        End If
      End With
    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikelposition: Datenübergabe")
    End Try
  End Sub

#End Region

  ''' <summary>
  ''' With one line selected, rows stay fixed and single-line. Otherwise Bezeichnung wraps and whole
  ''' rows auto-size up to LinesGridArtikel lines, with 5 pixels of spacing. Nothing changes without
  ''' a data source or a Bezeichnung column.
  ''' </summary>
  Private Sub setGridArtikelAutoH()
    Try
      Dim Band As UltraGridBand = GridArtikel.DisplayLayout.Bands(0)

      If Not IsNothing(GridArtikel.DataSource) Then
        If Band.Columns.Exists("Bezeichnung") Then
          If LinesGridArtikel.Value = 1 Then
            Band.Override.RowSizing = RowSizing.Fixed
            Band.Columns("Bezeichnung").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            Band.Override.RowSpacingAfter = -1
          Else
            Band.Columns("Bezeichnung").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            Band.Override.RowSizingArea = RowSizingArea.EntireRow
            Band.Override.RowSizing = RowSizing.AutoFixed
            Band.Override.RowSizingAutoMaxLines = LinesGridArtikel.Value
            Band.Override.RowSpacingAfter = 5
          End If
        End If
      End If
    Catch ex As Exception
      sdsMessage(ex.Message)
    End Try
  End Sub

#Region "Produkt usw."

  ''' <summary>
  ''' Only Elmelia product 6 shows the insulating-glass group and tracks the active article. Every
  ''' other product or price list hides the group and detaches the handler.
  ''' </summary>
  Private Sub GridElmeliaProdukt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Try
      If PreislistenSignatur = PreislistenVerzeichnis.Elmelia Then
        If ComboProdukt.Value = 6 Then
          UGroupElmeliaIso.Visible = True
          AddHandler GridArtikel.AfterRowActivate, AddressOf GridElmeliaArtikel_AfterRowActivate
        Else
          UGroupElmeliaIso.Visible = False
          UGroupElmeliaIso.Visible = False
          ' RemoveHandler has no effect when the handler is not attached, so these branches can
          ' run on every value change.
          RemoveHandler GridArtikel.AfterRowActivate, AddressOf GridElmeliaArtikel_AfterRowActivate
        End If
      Else
        UGroupElmeliaIso.Visible = False
        UGroupElmeliaIso.Visible = False
        RemoveHandler GridArtikel.AfterRowActivate, AddressOf GridElmeliaArtikel_AfterRowActivate
      End If
    Catch ex As Exception
      sdsMessage(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Keeps the label and the button Tag in step with the active row. The Tag carries the AID read
  ''' by cmdElmeliaIso_Click.
  ''' </summary>
  Private Sub GridElmeliaArtikel_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
    Try
      Dim R As UltraGridRow = GridArtikel.ActiveRow
      ' Reads Einheit without checking that the column exists, unlike addArtikelPos. Any resulting
      ' error is shown as a message.
      If R.IsDataRow Then
        LabelElmeliaIso.Text = R.Cells("Bezeichnung").Value.ToString & " " & R.Cells("Einheit").Value.ToString
        cmdElmeliaIso.Tag = R.Cells("AID").Value
      End If
    Catch ex As Exception
      sdsMessage(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Handles clicks on both the label and the button. The AID comes from the Tag set by
  ''' GridElmeliaArtikel_AfterRowActivate.
  ''' </summary>
  Private Sub cmdElmeliaIso_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LabelElmeliaIso.Click, cmdElmeliaIso.Click
    Try
      If Not ActiveMdiChild Is Nothing Then

        Dim dlgFG As New dlgElroVio
        Dim da As DataRow = PreisListe.getArtikelRow(CLng(cmdElmeliaIso.Tag))

        ' When the price list returns no row for the Tag's AID, the user is asked to mark a base
        ' insulating glass first.
        If Not da Is Nothing Then
          ' Splits the total thickness into the first pane and the remainder. For example, Dicke
          ' 24 with Dicke1 4 gives {4, 20}.
          Dim wa() As Double = {da!Dicke1, da!Dicke - da!Dicke1}
          With dlgFG
            .showElmeliaIsolierglasKombination(da!Bezeichnung.ToString, da!Einheit.ToString, wa, PreisListe.viewElmeliaKombinationsGlas(False, False))
            If .ShowDialog(Me) = DialogResult.OK Then
              ' The child form is checked again after the modal dialog returns.
              If Not Me.ActiveMdiChild Is Nothing Then
                Dim frmA As FChild = CType(Me.ActiveMdiChild, FChild)
                Dim R_A As UltraGridRow
                R_A = frmA.newArtikelRow()

                R_A.Cells("plID").Value = ComboWGP.SelectedRow.Cells("WgpID").Value
                R_A.Cells("plVersion").Value = ComboWGP.SelectedRow.Cells("Version").Value
                R_A.Cells("plTyp").Value = ComboWGP.SelectedRow.Cells("tp").Value


                ' The dialog's serialized combination becomes aData, and the child's position
                ' reads its parameters from the same value. The unit price starts at 0 and keyP is
                ' fixed at 2.
                R_A.Cells("aTyp").Value = clsArtikelPosBase.typArtikelParameter.GlasIsoKombination
                R_A.Cells("aData").Value = .ElmeliaIsolierglasKombination
                R_A.Cells("Bezeichnung").Value = .ElmeliaIsolierglasKombinationText
                R_A.Cells("ArtID").Value = da!AID
                R_A.Cells("Dicke").Value = .ElmeliaIsolierglasKombinationGesamtDicke
                R_A.Cells("keyP").Value = 2
                R_A.Cells("keyA").Value = 0
                R_A.Cells("BMin").Value = da!BestellMin
                R_A.Cells("StückPreis").Value = 0

                'Aufmaß-Textausgabe als Mengeneinheit-Default
                R_A.Cells("ME").Value = CFG.Globale.textMengeneinheit
                ' VAT is always copied from the article here, whatever the document sets;
                ' addArtikelPos skips this when the document has its own rate.
                R_A.Cells("MWSt").Value = get_DataRow_Double(da, "MWST")

                R_A.Update()

                frmA.activeArtikelPos = New clsArtikelPosBase(CType(ComboWGP.SelectedRow.Cells("WgpID").Value, Long), CType(ComboWGP.SelectedRow.Cells("tp").Value, typPreisliste), CType(ComboWGP.SelectedRow, UltraGridRow).get_Cell_Integer("Version"), clsArtikelPosBase.typArtikelParameter.GlasIsoKombination, CLng(da!AID))
                frmA.activeArtikelPos.readArtikelParameter(.ElmeliaIsolierglasKombination)

              End If
            End If
          End With
        Else
          sdsMessage("Bitte markieren Sie zuerst ein Basis-Isolierglas.", MsgBoxStyle.Exclamation)
        End If
      End If
    Catch ex As Exception
      sdsMessage(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Adds a fixed two-pane 4 mm float combination without a dialog. Both panes use AID 3 and
  ''' thickness 4, and the structure is serialized into aData. The row then goes to
  ''' frmA.rowActivation instead of assigning activeArtikelPos directly.
  ''' </summary>
  Private Sub cmdGothaerI4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGothaerI4.Click
    Try
      If Me.ActiveMdiChild Is Nothing Then Exit Sub
      Dim frmA As FChild = CType(Me.ActiveMdiChild, FChild)
      Dim R_A As UltraGridRow
      R_A = frmA.newArtikelRow()

      R_A.Cells("plID").Value = ComboWGP.SelectedRow.Cells("WgpID").Value
      R_A.Cells("plVersion").Value = ComboWGP.SelectedRow.Cells("Version").Value
      R_A.Cells("plTyp").Value = ComboWGP.SelectedRow.Cells("tp").Value

      R_A.Cells("aTyp").Value = clsArtikelPosBase.typArtikelParameter.GlasIsoKombination

      Dim pG4 As clsArtikelPosBase.parameterGlasIsoKombination
      Dim aid() As Long = {3, 3}
      Dim dickeG() As Double = {4, 4}
      pG4.AID = aid
      pG4.Dicke = dickeG
      pG4.DreifachZuschlag = 1
      pG4.KombinationsGlasNetto = 0
      R_A.Cells("aData").Value = BinaryObjectToByte(pG4)
      R_A.Cells("Bezeichnung").Value = "Isolierglas 2x4 mm Floatglas unbeschichtet"
      R_A.Cells("ArtID").Value = 0
      R_A.Cells("Dicke").Value = 4
      R_A.Cells("keyP").Value = 2
      R_A.Cells("keyA").Value = 0
      R_A.Cells("BMin").Value = 0.3
      R_A.Cells("StückPreis").Value = 0

      'Aufmaß-Textausgabe als Mengeneinheit-Default
      R_A.Cells("ME").Value = CFG.Globale.textMengeneinheit

      R_A.Update()

      frmA.rowActivation(R_A)
    Catch ex As Exception
      sdsMessage(ex.Message)
    End Try
  End Sub


  ''' <summary>
  ''' Shows the Gothaer combination and thermal-glass views in the dialog. On OK, it fills a new row
  ''' from the dialog's combination data, text and total thickness. ArtID and the position's AID are
  ''' both 0.
  ''' </summary>
  Private Sub cmdGothaerIso_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGothaerIso.Click
    Try
      If Not ActiveMdiChild Is Nothing Then

        Dim dlgFG As New dlgElroVio
        With dlgFG
          .showGothaerIsolierglas(PreisListe.viewGothaerKombinationsGlas, PreisListe.viewGothaerWärmeschutzGlas)
          If .ShowDialog(Me) = DialogResult.OK Then
            If Not Me.ActiveMdiChild Is Nothing Then
              Dim frmA As FChild = CType(Me.ActiveMdiChild, FChild)
              Dim R_A As UltraGridRow
              R_A = frmA.newArtikelRow()

              R_A.Cells("plID").Value = ComboWGP.SelectedRow.Cells("WgpID").Value
              R_A.Cells("plVersion").Value = ComboWGP.SelectedRow.Cells("Version").Value
              R_A.Cells("plTyp").Value = ComboWGP.SelectedRow.Cells("tp").Value

              R_A.Cells("aTyp").Value = clsArtikelPosBase.typArtikelParameter.GlasIsoKombination
              R_A.Cells("aData").Value = .GothaerIsolierglasKombination
              R_A.Cells("Bezeichnung").Value = .GothaerIsolierglasKombinationText
              R_A.Cells("ArtID").Value = 0
              R_A.Cells("Dicke").Value = .GothaerIsolierglasKombinationGesamtDicke
              R_A.Cells("keyP").Value = 2
              R_A.Cells("keyA").Value = 0
              R_A.Cells("BMin").Value = 0.3
              R_A.Cells("StückPreis").Value = 0

              'Aufmaß-Textausgabe als Mengeneinheit-Default
              R_A.Cells("ME").Value = CFG.Globale.textMengeneinheit

              R_A.Update()

              frmA.activeArtikelPos = New clsArtikelPosBase(CType(ComboWGP.SelectedRow.Cells("WgpID").Value, Long), CType(ComboWGP.SelectedRow.Cells("tp").Value, typPreisliste), CType(ComboWGP.SelectedRow, UltraGridRow).get_Cell_Integer("Version"), clsArtikelPosBase.typArtikelParameter.GlasIsoKombination, 0)
              frmA.activeArtikelPos.readArtikelParameter(.GothaerIsolierglasKombination)
            End If
          End If
        End With
      End If
    Catch ex As Exception
      sdsMessage(ex.Message)
    End Try
  End Sub

#End Region

  ''' <summary>
  ''' Clears the cut images held in clipData, if any, and removes this form from FMDIForms.
  ''' </summary>
  Private Sub FMDI_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    Try
      If Not clipData Is Nothing Then clipData.clear_CuttedImgages()
      FMDIForms.Remove(Me)
    Catch ex As Exception
      sdsMessage(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Saves the width of the dock pane that holds UltraTabControl1 and the selected price list as
  ''' the start list. The price list is saved only when ComboWGP's value is numeric.
  ''' </summary>
  Private Sub FMDI_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    Try
      Dim uPane As Infragistics.Win.UltraWinDock.DockableControlPane
      uPane = UltraDockManager1.PaneFromControl(UltraTabControl1)

      CFG.Client.dockingWidthFMDI = CType(uPane.Parent, Infragistics.Win.UltraWinDock.DockablePaneBase).Size.Width
      If IsNumeric(ComboWGP.Value) Then CFG.User.FakturaEditParamater.StartPriceListID = ComboWGP.Value

    Catch ex As Exception
      sdsMessage(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Die Signatur der in ComboWGP gewählten Preisliste: bei einer externen Preisliste ihre WgpID
  ''' (wie clsArtikelPosBase.PreislistenSignatur), sonst OhneSignatur.
  ''' </summary>
  Private ReadOnly Property PreislistenSignatur() As PreislistenVerzeichnis
    Get
      Try
        If ComboWGP.SelectedRow Is Nothing Then Return PreislistenVerzeichnis.OhneSignatur
        With ComboWGP.SelectedRow
          ' Only external price lists map their WgpID to a signature. CType to an enum does not
          ' check that the value is defined, so an unknown WgpID still converts. Errors are shown
          ' and return OhneSignatur.
          If CInt(.Cells("tp").Value) = typPreisliste.Extern Then
            Return CType(CInt(.Cells("WgpID").Value), PreislistenVerzeichnis)
          End If
        End With
        Return PreislistenVerzeichnis.OhneSignatur
      Catch ex As Exception
        Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preislistensignatur")
        Return PreislistenVerzeichnis.OhneSignatur
      End Try
    End Get
  End Property

End Class
