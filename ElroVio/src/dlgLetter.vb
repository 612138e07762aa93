' A dialog that gathers the input for a letter, a cheque or a bank transfer and returns it through
' read-only properties once it has closed with OK. A "selector" toolbar button stores its tag in
' SelKey. That value picks the tab with the same index, sets the type reported by
' SelectedLetterType and reloads the template selector with either letter templates or
' payment-form templates. The constructors prefill address, salutation name, document name and
' note from a contact. The cheque digit separator is restored from the user settings on load and
' written back on close. Each handler and property catches its exceptions and shows them through
' Stg.sdsMessage instead of passing them on.
#Region "Imports"

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGrid
#End Region
Public Class dlgLetter

  ''' <summary>
  ''' The values must match the tab indices and the toolbar button tags, because SelKey serves both
  ''' as a tab index and as this enum.
  ''' </summary>
  Public Enum TypeLetterInput
    Letter = 0
    Checque = 1
    BankTransfer = 2
  End Enum


#Region "Declarations and Consts"
  ''' <summary>
  ''' It starts at 0, so the dialog reports Letter until a selector button is checked.
  ''' </summary>
  Private SelKey As Integer = 0
#End Region

#Region "initialize Form"
  ''' <summary>
  ''' Only the template list is loaded here; all contact fields stay empty.
  ''' </summary>
  Public Sub New(ByVal TypeLetter As DruckVorlagenStruktur)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    Try
      initializeForm(TypeLetter)

    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try

  End Sub

  Public Sub New(ByVal TypeLetter As DruckVorlagenStruktur, ByVal ContactData As clsAdress)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    Try
      initializeForm(TypeLetter)

      With ContactData
        ' The address text comes from the contact's default indexer using the Postfach_bevorzugt
        ' variant, while txName gets only the contact's Anrede.
        txAddress.Text = ContactData(typAnschrift.Postfach_bevorzugt)
        txName.Text = .Anrede
      End With

    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub


  Public Sub New(ByVal TypeLetter As DruckVorlagenStruktur, ByVal ContactData As clsAdress, ByVal LetterName As String)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    Try
      initializeForm(TypeLetter)

      With ContactData
        txAddress.Text = ContactData(typAnschrift.Postfach_bevorzugt)
        txName.Text = .Anrede
        txDocName.Text = LetterName
      End With

    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  Public Sub New(ByVal TypeLetter As DruckVorlagenStruktur, ByVal ContactData As clsAdress, ByVal LetterName As String, ByVal Subject As String)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    Try
      initializeForm(TypeLetter)

      With ContactData
        txAddress.Text = ContactData(typAnschrift.Postfach_bevorzugt)
        txName.Text = .Anrede
        txDocName.Text = LetterName
        txVermerk.Text = Subject
        ' Unchecking makes Betreff return the passed subject from txVermerk instead of the
        ' document name. If this changes the state, CheckedChanged fires and expands Panel2.
        checkBetreff.Checked = False
      End With

    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  ''' <summary>
  ''' Brief preselects the configured default letter template, while Zahlungsträger loads without a
  ''' preselected ID, and any other value loads nothing. The toolbar handler calls this again, so
  ''' the list is reloaded on every type switch.
  ''' </summary>
  Private Sub initializeForm(ByVal index As DruckVorlagenStruktur)
    Try
      With Me
        'basis forms
        '-----------
        Select Case index
          Case DruckVorlagenStruktur.Brief
            With SdsTextTemplateSelector1
              .loadTemplates(DruckVorlagenStruktur.Brief, CFG.Globale.DefaultPrintingTemplates.getVorlageID(ParameterDruckVorlagen.TypDruckDokument.Brief))
              .UltraGrid1.Text = "Vorlagen"
            End With
          Case DruckVorlagenStruktur.Zahlungsträger
            With SdsTextTemplateSelector1
              .loadTemplates(DruckVorlagenStruktur.Zahlungsträger)
              .UltraGrid1.Text = "Vorlagen"
            End With
        End Select

      End With

    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  ''' <summary>
  ''' Called from Load to force the label line breaks and to attach the same tooltip to both the
  ''' document-name label and its text box.
  ''' </summary>
  Private Sub setDesign() 
    Dim toolTipText As String
    Try
      With Me

        'Label-Zeilenumbruch vorgeben
        LabelVerwendungszeck1.Text = "Verwendungs" & vbCrLf & "zweck:"
        LabelVerwendungszeck2.Text = "Verwendungs" & vbCrLf & "zweck:"

        'hinweis als tooltiptext ausgeben, der darauf hinweist, dass der bezeichnungstext als name übernommen wird
        toolTipText = "Wird beim Speichern als Name für das Dokument vorgegeben."

        With .UltraToolTipManager1
          .SetUltraToolTip(UltraLabel2, New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo(toolTipText, Infragistics.Win.ToolTipImage.Info, "", Infragistics.Win.DefaultableBoolean.True))
          .SetUltraToolTip(txDocName, New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo(toolTipText, Infragistics.Win.ToolTipImage.Info, "", Infragistics.Win.DefaultableBoolean.True))
        End With


      End With

    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

#End Region

#Region "public properties"
  ReadOnly Property SelectedLetterType() As dlgLetter.TypeLetterInput
    Get
      Try
        ' The tab index stored in SelKey is reinterpreted as the letter type, for example tag 2
        ' gives BankTransfer.
        Return CType(SelKey, dlgLetter.TypeLetterInput)
      Catch ex As Exception
        Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Return TypeLetterInput.Letter
      End Try
    End Get
  End Property


  ReadOnly Property Anschrift() As String
    Get
      Try
        Return txAddress.Text.ToString
      Catch ex As Exception
        Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Return ""
      End Try
    End Get
  End Property

  ReadOnly Property Anrede() As String
    Get
      Try
        Dim anredeStr As String = ""
        ' Parts are joined with a space only when both exist. For example, combo "A" with name "B"
        ' gives "A B", only "B" gives "B", and both empty give "".
        If Not String.IsNullOrEmpty(ComboAnrede.Text) Or Not String.IsNullOrEmpty(txName.Text) Then
          If String.IsNullOrEmpty(ComboAnrede.Text) Then
            anredeStr = txName.Text
          ElseIf String.IsNullOrEmpty(txName.Text) Then
            anredeStr = ComboAnrede.Text
          Else
            anredeStr = ComboAnrede.Text & " " & txName.Text
          End If
        End If

        Return anredeStr

      Catch ex As Exception
        Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Return ""
      End Try
    End Get
  End Property

  ReadOnly Property DocName() As String
    Get
      Try
        Return txDocName.Text.ToString
      Catch ex As Exception
        Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Return ""
      End Try
    End Get
  End Property

  ReadOnly Property Betreff() As String
    Get
      Try
        ' The cheque type always uses the cheque subject and ignores checkBetreff. For the other
        ' types the checkbox chooses between the document name and txVermerk.
        If SelectedLetterType = TypeLetterInput.Checque Then
          Return txBetreffCheque.Text
        ElseIf checkBetreff.Checked Then
          Return txDocName.Text.ToString
        Else
          Return txVermerk.Text.ToString
        End If
      Catch ex As Exception
        Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Return String.Empty
      End Try
    End Get
  End Property

  ReadOnly Property BankTransferUse() As String()
    Get
      Try
        ' New String(3) creates four slots, filled in order from Use1 to Use4.
        Dim ReturnArray() As String = New String(3) {}
        ReturnArray(0) = Use1.Text
        ReturnArray(1) = Use2.Text
        ReturnArray(2) = Use3.Text
        ReturnArray(3) = Use4.Text
        Return ReturnArray
      Catch ex As Exception
        Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        ' On error a one-element array is returned, so callers cannot rely on four entries.
        Dim ReturnArray() As String = New String(0) {}
        ReturnArray(0) = ""
        Return ReturnArray
      End Try
    End Get
  End Property

  ReadOnly Property Betrag() As Double
    Get
      Try
        ' Only cheque and transfer have an amount, each from its own numeric editor. Letters
        ' always give 0.0.
        If SelectedLetterType = TypeLetterInput.Checque Then
          Return CDbl(UltraNumericCheque.Value)
        ElseIf SelectedLetterType = TypeLetterInput.BankTransfer Then
          Return CDbl(UltraNumericTrans.Value)
        Else : Return 0.0
        End If
      Catch ex As Exception
        Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Return 0.0
      End Try
    End Get
  End Property

  ReadOnly Property SeparatorString() As String
    Get
      Try
        Return UltraComboEditorDigit.Text
      Catch ex As Exception
        Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        ' The comma is returned only when reading the combo fails; an empty combo returns its
        ' empty text.
        Return ","
      End Try
    End Get
  End Property

#End Region


  ''' <summary>
  ''' funktion zum überprüfen der eingabedaten
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function checkInputData() As Boolean
    Try
      If Me.UltraTabControl1.SelectedTab.Index = 0 Then

      End If


      ' Reaching this line accepts the input. False comes only from the catch path, and in that
      ' case both OK paths leave the dialog open.
      Return True
    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      Return False
    End Try
  End Function

  Private Sub dlgLetter_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    Try
      ' es wurde ein betrag eingegeben
      If Trim(UltraNumericCheque.Value.ToString) <> "" Then
        ' This runs on OK and on Cancel alike, but only when the cheque editor holds non-blank
        ' text. A fresh settings object replaces the stored one, so only the separator is carried
        ' over.
        Dim paraDialog As New ParameterLetterDialog
        paraDialog.ChequeValueDigitSeparator = UltraComboEditorDigit.Value.ToString
        CFG.User.LetterDialogSettings = paraDialog
      End If
    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try

  End Sub

  Private Sub dlgLetter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      setDesign()

      ' The combo is bound to a sorted view of StmAnrede with AnrID as value. Anrede reads the
      ' displayed BriefAnrede text, not the ID.
      Dim ds As New DataView(Stg.cdFaktura.DataSet1.Tables("StmAnrede"))
      ds.Sort = "BriefAnrede"
      With ComboAnrede
        .DataSource = ds
        .ValueMember = "AnrID"
        .DisplayMember = "BriefAnrede"
      End With

      With CFG.User.LetterDialogSettings
        ' The saved separator is restored after binding, so that a value stored on an earlier
        ' close shows again.
        UltraComboEditorDigit.Value = .ChequeValueDigitSeparator
      End With
    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  Private Sub ComboAnrede_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ComboAnrede.InitializeLayout
    Try
      ' With headers off and every column except BriefAnrede hidden, the dropdown shows a single
      ' list of salutation texts.
      e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

      ' Hide the column headers in the dropdown
      e.Layout.Bands(0).ColHeadersVisible = False
      Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
      For Each col In e.Layout.Bands(0).Columns()
        col.Hidden = Not col.Key = "BriefAnrede"
      Next

    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  Private Sub checkBetreff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBetreff.CheckedChanged
    Try
      With checkBetreff
        If .Checked Then
          ' A checked box means Betreff takes the document name, so Panel2 is collapsed while it
          ' is checked and shown again when unchecked.
          SplitContainer1.Panel2Collapsed = True
        Else
          SplitContainer1.Panel2Collapsed = False
        End If

      End With
    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
    Dim myTool As Infragistics.Win.UltraWinToolbars.StateButtonTool
    Try
      ' Only tools in the "selector" category are handled. The cast to StateButtonTool assumes
      ' every tool in it is a state button.
      If e.Tool.SharedProps.Category = "selector" Then
        myTool = e.Tool
        ' Unchecking is ignored, so SelKey, the tab and the templates keep the last checked
        ' choice.
        If myTool.Checked Then
          ' The tag is converted to Integer and then used as both the tab index and the enum
          ' value.
          SelKey = myTool.SharedProps.Tag
          UltraTabControl1.Tabs(SelKey).Selected = True

          If SelectedLetterType = TypeLetterInput.Letter Then
            initializeForm(DruckVorlagenStruktur.Brief)
            txAddress.Focus()
          Else
            initializeForm(DruckVorlagenStruktur.Zahlungsträger)
            With UltraNumericCheque
              .Focus() : .SelectAll()
            End With
          End If

        End If

      End If


    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try


  End Sub

  Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
    Try
      If checkInputData() Then
        ' DialogResult is set before Close so the caller sees OK. FormClosed still runs afterwards
        ' and may save the separator.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
      End If
    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try

  End Sub

  Private Sub SdsTextTemplateSelector1_TemplateDoubleClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SdsTextTemplateSelector1.TemplateDoubleClicked
    Try
      ' A double-clicked template accepts the dialog exactly like the OK button.
      If checkInputData() Then
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
      End If
    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    Try
      ' Closing without setting DialogResult means a modal caller does not get OK, but FormClosed
      ' still stores the separator.
      Me.Close()
    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try

  End Sub
End Class
