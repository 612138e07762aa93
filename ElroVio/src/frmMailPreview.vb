''' <summary>
''' Shows a preview of a stored email, outgoing or incoming, taken from a grid row and displayed in
''' a template preview control that holds two text controls. A caller picks printPreviewOutMail or
''' printPreviewIncomingMail. Each converts the stored body to HTML and loads it into the visible
''' text control. When that HTML has a body tag, it also reads recipients and attachments through
''' clsDataEMail and hands them to loadMailHeadTable. That method builds a header table in the
''' second text control, shaped by configureHeadTable, and splices it as RTF in front of the body
''' already loaded. The toolbar closes or prints the result, and every method reports errors through
''' sdsMessage instead of rethrowing them.
''' </summary>
Public Class frmMailPreview

  ''' <summary>
  ''' The row must carry body, gesendet, absender, subject and id cells, and id must convert with
  ''' CLng for the recipient and attachment queries. The header group box is hidden because the
  ''' header is written into the document text instead.
  ''' </summary>
  Public Sub printPreviewOutMail(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
    Try

      With TemplateMailPreview1
        .HeaderGroupBox.Visible = False
        Dim body As String = .BodyToHTML((rw.Cells("body").Value).ToString)
        ' The header is added only when the converted HTML contains "<body" followed later by ">",
        ' so "<html><body>" gives found > 0. A body without such a tag is loaded alone, with no
        ' header. The position found is not used beyond this test.
        Dim found As Integer = body.IndexOf("<body")
        If found >= 0 Then found = body.IndexOf(">", found)
        If found > 0 Then
          Dim gesendet As String = ""
          Dim toRecipients As String = ""
          Dim ccRecipients As String = ""
          Dim attachments As String = ""
          Dim subject As String = ""
          ' A null send time leaves the sent row empty. Otherwise the value is day.month.year
          ' hours:minutes, followed by the sender in parentheses.
          If Not IsDBNull(rw.Cells("gesendet").Value) Then
            gesendet = Format(rw.Cells("gesendet").Value, "dd.MM.yyyy HH:mm") & " (" & (rw.Cells("absender").Value).ToString & ")"
          End If

          subject = (rw.Cells("subject").Value).ToString
          Dim dbMail As New clsDataEMail

          Dim dvTo As DataView = dbMail.MailOutTo(CLng(rw.Cells("id").Value))
          If dvTo.Count > 0 Then
            For i As Integer = 0 To dvTo.Count - 1
              ' A cc value of 0 marks a direct recipient, and any other value goes to the copy
              ' line. Each address gets "; " appended, so two addresses give "a; b; ", which Trim
              ' later turns into "a; b;".
              If dvTo(i)("cc") = 0 Then
                toRecipients &= dvTo(i)("eadress") & "; "
              Else
                ccRecipients &= dvTo(i)("eadress") & "; "
              End If
            Next
          End If

          Dim dvAttachements As DataView = dbMail.MailOutAttachmentsPreview(CLng(rw.Cells("id").Value))
          If dvAttachements.Count > 0 Then
            For i As Integer = 0 To dvAttachements.Count - 1
              attachments &= dvAttachements(i)("aname") & "; "
            Next
          End If
          ' The body has to be loaded first, because loadMailHeadTable inserts the header at
          ' position 0 of the same control, ahead of the body.
          .getBodyLoaded(body)
          loadMailHeadTable(gesendet, Trim(toRecipients), Trim(ccRecipients), Trim(attachments), subject)
        Else
          .getBodyLoaded(body)
        End If
      End With

    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub
  ''' <summary>
  ''' Matches printPreviewOutMail line for line, except that recipients and attachments come from
  ''' the incoming-mail queries, so a change to one path is not picked up by the other.
  ''' </summary>
  Public Sub printPreviewIncomingMail(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
    Try

      With TemplateMailPreview1
        .HeaderGroupBox.Visible = False
        Dim body As String = .BodyToHTML((rw.Cells("body").Value).ToString)
        Dim found As Integer = body.IndexOf("<body")
        If found >= 0 Then found = body.IndexOf(">", found)
        If found > 0 Then
          Dim gesendet As String = ""
          Dim toRecipients As String = ""
          Dim ccRecipients As String = ""
          Dim attachments As String = ""
          Dim subject As String = ""
          If Not IsDBNull(rw.Cells("gesendet").Value) Then
            gesendet = Format(rw.Cells("gesendet").Value, "dd.MM.yyyy HH:mm") & " (" & (rw.Cells("absender").Value).ToString & ")"
          End If

          subject = (rw.Cells("subject").Value).ToString
          Dim dbMail As New clsDataEMail

          Dim dvTo As DataView = dbMail.MailInTo(CLng(rw.Cells("id").Value))
          If dvTo.Count > 0 Then
            For i As Integer = 0 To dvTo.Count - 1
              If dvTo(i)("cc") = 0 Then
                toRecipients &= dvTo(i)("eadress") & "; "
              Else
                ccRecipients &= dvTo(i)("eadress") & "; "
              End If
            Next
          End If

          Dim dvAttachements As DataView = dbMail.MailInAttachmentsPreview(CLng(rw.Cells("id").Value))
          If dvAttachements.Count > 0 Then
            For i As Integer = 0 To dvAttachements.Count - 1
              attachments &= dvAttachements(i)("aname") & "; "
            Next
          End If
          .getBodyLoaded(body)
          loadMailHeadTable(gesendet, Trim(toRecipients), Trim(ccRecipients), Trim(attachments), subject)
        Else
          .getBodyLoaded(body)
        End If
      End With

    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  ''' <summary>
  ''' Builds the same five labelled rows as an HTML string under an "Email" title, with the values
  ''' inserted as given. On error it shows the message and returns an empty string.
  ''' </summary>
  Private Function getMailHeadString(ByVal gesendet As String, ByVal an As String, ByVal cc As String, ByVal attachments As String, ByVal subject As String) As String
    Try
      Dim returnVal As String = "<table width='100%' height='auto' cellspacing='0' cellpadding='0' cols='1'>" _
                          & "<tr align='left' valign='top'><td  bgcolor='#EAE4ED' style=' padding-left: 2px; padding-right: 2px; padding-top: 1px; padding-bottom: 2px;'><p style='text-align: center;'><span style='font-family: Arial; font-size:17pt; color:#999999;'><b>Email</b></span></p></td></tr>" _
                          & "</tr></table>" _
                          & "<table width='100%' height='auto' cellspacing='0' cellpadding='0' cols='2'>" _
                          & "<tr align='left' valign='top'><td width='65' bgcolor='#EAE4ED' style=' padding-bottom: 2px; padding-left: 4px; padding-right: 4px;'><p style='text-align: right;'>" _
                          & "<span style='font-family: Arial; font-size:10pt;'>gesendet:</span></p></td><td width='100%' bgcolor='#EAE4ED' style=' padding-bottom: 2px; padding-left: 4px; padding-right: 4px;'><p>" _
                          & "<span style='font-family: Arial; font-size:10pt;'>" & gesendet & "</span></p></td></tr>" _
                          & "<tr align='left' valign='top'><td width='65' bgcolor='#EAE4ED' style=' padding-bottom: 2px; padding-left: 4px; padding-right: 4px;'><p style='text-align: right;'>" _
                          & "<span style='font-family: Arial; font-size:10pt;'>an:</span></p></td><td width='100%' bgcolor='#EAE4ED' style=' padding-bottom: 2px; padding-left: 4px; padding-right: 4px;'><p>" _
                          & "<span style='font-family: Arial; font-size:10pt;'>" & an & "</span></p></td></tr>" _
                          & "<tr align='left' valign='top'><td width='65' bgcolor='#EAE4ED' style=' padding-bottom: 2px; padding-left: 4px; padding-right: 4px;'><p style='text-align: right;'>" _
                          & "<span style='font-family: Arial; font-size:10pt;'>Kopie:</span></p></td><td width='100%' bgcolor='#EAE4ED' style=' padding-bottom: 2px; padding-left: 4px; padding-right: 4px;'><p>" _
                          & "<span style='font-family: Arial; font-size:10pt;'>" & cc & "</span></p></td></tr>" _
                          & "<tr align='left' valign='top'><td width='65' bgcolor='#EAE4ED' style=' padding-bottom: 2px; padding-left: 4px; padding-right: 4px;'><p style='text-align: right;'>" _
                          & "<span style='font-family: Arial; font-size:10pt;'>Anlagen:</span></p></td><td width='100%' bgcolor='#EAE4ED' style=' padding-bottom: 2px; padding-left: 4px; padding-right: 4px;'><p>" _
                          & "<span style='font-family: Arial; font-size:10pt;'>" & attachments & "</span></p></td></tr>" _
                          & "<tr align='left' valign='top'><td width='65' bgcolor='#EAE4ED' style=' padding-bottom: 12px; padding-top: 2px; padding-left: 4px; padding-right: 4px;'><p style='text-align: right;'>" _
                          & "<span style='font-family: Arial; font-size:10pt;'>Betreff:</span></p></td><td width='100%' bgcolor='#EAE4ED' style=' padding-bottom: 12px; padding-top: 2px; padding-left: 4px; padding-right: 4px;'><p>" _
                          & "<span style='font-family: Arial; font-size:10pt;'>" & subject & "</span></p></td></tr></table>" _
                          & "<p></p><p></p>"
      Return returnVal

    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      Return ""
    End Try
  End Function
  Private Sub loadMailHeadTable(ByVal gesendet As String, ByVal an As String, ByVal cc As String, ByVal attachments As String, ByVal subject As String)
    Try
      Dim bMark() As Byte
      ' Sets bold at the start of the loaded body before anything is inserted there, then drops
      ' the selection reference.
      Dim sel As TXTextControl.Selection = TemplateMailPreview1.TextControl1.Selection
      sel.Start = 0
      sel.Bold = True
      sel = Nothing

      With TemplateMailPreview1.TextControl2
        ' TextControl2 serves as scratch space: it is emptied, given the "EMail" title line, and
        ' gets a 1x1 table with id 99 so the table can be fetched back by that id.
        .Text = ""
        .Selection.Text = "EMail" & vbNewLine
        .Tables.Add(1, 1, 99)
        Dim T As TXTextControl.Table = .Tables.GetItem(99)
        .Selection.Start = T.Cells.GetItem(1, 1).Start - 1

        ' Turns the 1x1 table into 2 columns and 5 rows. The cell assignments below rely on rows 1
        ' to 5 and columns 1 and 2 existing.
        configureHeadTable(T)

        T.Cells.GetItem(1, 1).Text = "Gesendet:"
        T.Cells.GetItem(1, 2).Text = gesendet
        T.Cells.GetItem(2, 1).Text = "An:"
        T.Cells.GetItem(2, 2).Text = an
        T.Cells.GetItem(3, 1).Text = "Kopie:"
        T.Cells.GetItem(3, 2).Text = cc
        T.Cells.GetItem(4, 1).Text = "Anlagen:"
        T.Cells.GetItem(4, 2).Text = attachments
        T.Cells.GetItem(5, 1).Text = "Betreff:"
        T.Cells.GetItem(5, 2).Text = subject

        ' Characters 0 to 4 are "EMail", so a length of 5 selects exactly the title for the size,
        ' colour and centring.
        .Selection.Start = 0
        .Selection.Length = 5
        .Selection.FontSize = 360
        .Selection.ForeColor = Color.RoyalBlue
        .Selection.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Center
      End With

      bMark = Nothing
      With TemplateMailPreview1
        .TextControl1.Tables.GridLines = False
        ' bMark receives the scratch document as RTF. A newline goes in at the start of
        ' TextControl1, and the RTF is then loaded at position 0 in front of it, so the header
        ' ends up above the body with a line break between them.
        .TextControl2.Save(bMark, TXTextControl.BinaryStreamType.RichTextFormat)
        .TextControl1.Selection.Start = 0
        .TextControl1.Selection.Text = vbNewLine
        .TextControl1.Selection.Start = 0
        .TextControl1.Selection.Load(bMark, TXTextControl.BinaryStreamType.RichTextFormat)
        ' Position 6 lies past "EMail" and its line break, so the parameterless Tables.GetItem()
        ' refers to the header table at the cursor. The resizer gets that table, column 2 and
        ' 1450.
        .TextControl1.Selection.Start = 6
        Dim cResizeCol As New TxT.TextControlColResizer(.TextControl1, .TextControl1.Tables.GetItem(), 2, 1450)
        cResizeCol.ResizeColumn()
        ' Empties the scratch control so the next call starts from a blank document.
        .TextControl2.Clear()
        .TextControl2.Text = ""
      End With

    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  Private Sub configureHeadTable(ByVal T As TXTextControl.Table)
    Try
      ' The 1x1 table spans the full width, so its single column's width is the total. Column 1 is
      ' fixed at 1250 and column 2 gets the rest; for example, a total of 9000 leaves 7750,
      ' keeping the overall width unchanged.
      Dim ageColWidth As Integer = T.Columns.GetItem(1).Width
      With T
        .Columns.GetItem(1).Width = 1250
        .Columns.GetItem(1).CellFormat.LeftTextDistance = 30
        .Columns.GetItem(1).CellFormat.RightTextDistance = 60
        .Columns.GetItem(1).CellFormat.TopTextDistance = 30
        .Columns.GetItem(1).CellFormat.BottomTextDistance = 30
        .Columns.Add(TXTextControl.TableAddPosition.After)
        .Columns.GetItem(2).Width = ageColWidth - 1250
        ' Four rows added after the first give the five rows for sent, to, copy, attachments and
        ' subject.
        .Rows.Add(TXTextControl.TableAddPosition.After, 4)
      End With
    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  Private Sub UltraToolbarsManager1_BeforeDisplayCustomizeDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog
    Try
      ' Cancelling keeps users from opening the toolbar customise dialog.
      e.Cancel = True
    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
    Try
      ' "close" closes the form, and "Drucken" prints TextControl1 with "eMail" as the document
      ' name.
      If e.Tool.Key = "close" Then
        Me.Close()
      ElseIf e.Tool.Key = "Drucken" Then
        TemplateMailPreview1.TextControl1.Print("eMail")
      ElseIf e.Tool.Key = "PDF" Then
      End If
    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  Private Sub frmMailPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      ' Points the preview control at the client's email archive directory from the configuration
      ' when the form loads.
      TemplateMailPreview1.AttachmentArchive = CFG.Client.DirectoryEmailArchive
    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try

  End Sub
End Class
