' Copies one Infragistics grid row cell into a TX Text Control table cell as printable text,
' choosing the formatting by column key. Status, M and VKKZ map stored numbers to fixed texts,
' while SK and SKNR keep their masked text. Other columns print a combo's display text or the
' masked cell text converted by strDataTyp.
Partial Module modDruck
    Partial Public Class PrintGridListHandler

        Public Sub fill_CellText_Bildschirmliste(ByVal C As TXTextControl.TableCell, _
                                                 ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow, _
                                                 ByVal cell_key As String, ByVal strDataTyp As String)

            ' ##############################################################

            If cell_key = "Status" Then

                ' DBNull and the value 1 both leave the cell empty; any other number is cast to
                ' StatusBelegKurz and printed by its member name, or as the plain number if no
                ' member has that value.
                If IsDBNull(rw.Cells(cell_key).Value) Then
                    C.Text = ""

                ElseIf rw.Cells(cell_key).Value = 1 Then
                    C.Text = ""
                Else
                    Dim eStatus As sdsDeclarations.StatusBelegKurz = CInt(rw.Cells(cell_key).Value)
                    C.Text = eStatus.ToString
                End If

            ElseIf cell_key = "M" Then

                ' Only a stored 0 prints "nein"; null and every nonzero value stay empty.
                If IsDBNull(rw.Cells(cell_key).Value) Then
                    C.Text = ""

                ElseIf rw.Cells(cell_key).Value = 0 Then
                    C.Text = "nein"

                Else
                    C.Text = ""

                End If

            ElseIf cell_key = "VKKZ" Then
                ' Null is treated like 0 here, so only nonzero values print "ja".
                If IsDBNull(rw.Cells(cell_key).Value) Then
                    C.Text = "nein"

                ElseIf rw.Cells(cell_key).Value = 0 Then
                    C.Text = "nein"
                Else
                    C.Text = "ja"
                End If

            ElseIf cell_key = "SK" Or cell_key = "SKNR" Then


                ' Prompt and literal characters are both kept, and no data-type conversion is
                ' applied.
                C.Text = rw.Cells(cell_key).GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth)

                ' --------------------------------------------------------------------
            ElseIf Not IsNothing(rw.Cells(cell_key).Column.EditorComponent) Then

                ' This is an exact type match, so a subclass of UltraCombo falls through to the
                ' converted-text branch.
                If rw.Cells(cell_key).Column.EditorComponent.GetType Is GetType(Infragistics.Win.UltraWinGrid.UltraCombo) Then
                    C.Text = rw.Cells(cell_key).Text.ToString

                Else
                    ' --------------------------------------------------
                    C.Text = TxT.convert_cellText_format(SGrid.get_Cell_Text(rw, cell_key, Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth), strDataTyp)

                End If

            Else

                C.Text = TxT.convert_cellText_format(SGrid.get_Cell_Text(rw, cell_key, Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth), strDataTyp)

            End If

        End Sub

    End Class

End Module
