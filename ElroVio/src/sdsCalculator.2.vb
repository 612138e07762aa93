' A user control that offers two calculators and hands a chosen value back to its host through the
' CloseButton_Clicked event. In the "Rechenmaschine" style, a value and a second input are
' combined with the operator stored in kc. Each calculation goes through calculate and addRow into
' two logs: the DataTable T bound to UltraGrid1, and a two-column table with ID 100 in
' TextControl1 that can be printed. NumDigits sets NumFormat and the input masks that all log
' texts are formatted with. The "Taschenrechner" style uses UltraCalculator1 instead. Every style
' and visibility property calls setDesign, which switches tabs, toolbars and buttons.
Imports ElroVio.TxT
Imports System.Drawing.Printing

Partial Public Class sdsCalculator
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs when UltraGrid1 builds its layout, as happens after the Load handler binds T, so the
    ''' column keys here are T's "Operation" and "Ergebnis". standardCellFormat is applied to every
    ''' column first; the key-specific settings after it take precedence for the properties they
    ''' set.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            With e.Layout
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            End With

            With e.Layout.Bands(0).Override
                .RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
                .RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow
                .ColumnSizingArea = Infragistics.Win.UltraWinGrid.ColumnSizingArea.EntireColumn
                .HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
            End With

            With e.Layout.Bands(0)
            End With

            For Each C As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns
                standardCellFormat(C, True)
                ' The result column is capped at 95 wide, rejects null and is right-aligned,
                ' matching the right-aligned numbers in the text log.
                If (C.Key = "Ergebnis") Then
                    C.MaxWidth = 95
                    C.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow
                    C.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ElseIf (C.Key = "Operation") Then
                    C.AutoSizeEdit = Infragistics.Win.DefaultableBoolean.False
                    C.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    C.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    C.PromptChar = ""
                End If
            Next
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub 'UltraGrid1_InitializeLayout

    ''' <summary>
    ''' Clears only the grid log; the text log in TextControl1 and both inputs keep their contents.
    ''' </summary>
    Private Sub cmdResetList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetList.Click
        Try
            T.Rows.Clear()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub 'cmdResetList_Click

    ''' <summary>
    ''' Starts a fresh calculation: both inputs go to zero and the grid log is emptied, but the text
    ''' log is left alone. The focus and selection on the first input let the next typed number
    ''' replace the zero.
    ''' </summary>
    Private Sub resetAll()
        Try
            UltraNumericEditor1.Value = 0
            UltraNumericEditor2.Value = 0
            T.Rows.Clear()
            With UltraNumericEditor1
                .Focus()
                .SelectAll()
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub 'resetAll

    ''' <summary>
    ''' Same reset as the toolbar tool "Reset", wrapped in its own error message.
    ''' </summary>
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            resetAll()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub 'cmdReset_Click

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            UltraGrid1.Print()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub 'cmdPrint_Click

    Private Sub cmdPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreview.Click
        Try
            UltraGrid1.PrintPreview()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub 'cmdPreview_Click

    ''' <summary>
    ''' The only button handler without a Try, so an error from the dialog is not reported through
    ''' sdsMessage.
    ''' </summary>
    Private Sub cmdPreviewDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreviewDialog.Click
        UltraPrintPreviewDialog1.ShowDialog()
    End Sub 'cmdPreviewDialog_Click

    ''' <summary>
    ''' Appends one row to the printable log, finding the table by its ID 100. When that table does
    ''' not exist, it builds it: a line break, a text field with ID 100 that is later scrolled to,
    ''' then a one-row, two-column table inserted at position 0.
    ''' </summary>
    Private Sub addRowTXT(ByVal Operation As String, ByVal Ergebnis As String)
        Try
            With Me.TextControl1
                If IsNothing(.Tables.GetItem(100)) Then
                    .Selection.Text = vbCrLf
                    Dim TF As New TXTextControl.TextField("")
                    TF.ID = 100
                    .TextFields.Add(TF)
                    .Selection.Start = 0
                    .Tables.Add(1, 2, 100)
                    ' Column widths follow the control's width: under 390 the columns get 2200 and
                    ' 1200, otherwise 3000 and 1600.
                    If Me.Width < 390 Then
                        .Tables.GetItem(100).Columns.GetItem(1).Width = 2200
                        .Tables.GetItem(100).Columns.GetItem(2).Width = 1200
                    Else
                        .Tables.GetItem(100).Columns.GetItem(1).Width = 3000
                        .Tables.GetItem(100).Columns.GetItem(2).Width = 1600
                    End If
                    StandardFormatTableColumn(.Tables.GetItem(100), 15, 15, 15, 15)

                    ' The caret is placed just before each cell's start so the right alignment
                    ' lands in that cell's paragraph, for the first column and then the second.
                    .Selection.Start = .Tables.GetItem(100).Cells.GetItem(1, 1).Start - 1
                    .Selection.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Right

                    .Selection.Start = .Tables.GetItem(100).Cells.GetItem(1, 2).Start - 1
                    .Selection.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Right
                Else
                    ' With an existing table, the caret goes into the first cell of the last row
                    ' and one row is added after it, so the new row is always the last one.
                    .Selection.Start = .Tables.GetItem(100).Cells.GetItem(.Tables.GetItem(100).Rows.Count, 1).Start - 1
                    .Tables.GetItem(100).Rows.Add(TXTextControl.TableAddPosition.After, 1)
                End If
            End With

            ' Rows.Count points at the single row of a new table or at the row just appended, so
            ' both branches above are filled the same way.
            With Me.TextControl1.Tables.GetItem(100)
                .Cells.GetItem(.Rows.Count, 1).Text = Operation
                .Cells.GetItem(.Rows.Count, 2).Text = Ergebnis
            End With

            ' Scrolling to text field 100 brings the end of the log into view after each new row.
            Me.TextControl1.Focus()
            Me.TextControl1.TextFields.GetItem(100).ScrollTo()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click takes the result of the log row under the caret as the new value.
    ''' </summary>
    Private Sub TextControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.DoubleClick
        Try
            getRowTXT()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Both print buttons pass TextControl1 to druckT under the name "Dokument1"; they differ only
    ''' in the typDruckBeleg value, Blanko here and Druckmanager below.
    ''' </summary>
    Private Sub cmdPrintTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintTXT.Click
        Try
            druckT(sdsDeclarations.typDruckBeleg.Blanko, TextControl1, "Dokument1")
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdPrintManTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintManTXT.Click
        Try
            druckT(sdsDeclarations.typDruckBeleg.Druckmanager, TextControl1, "Dokument1")
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Emptying the text also removes table 100, so the next addRowTXT finds no table and builds a
    ''' new one.
    ''' </summary>
    Private Sub cmdClearTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearTXT.Click
        Try
            Me.TextControl1.Text = ""
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Without an argument, Tables.GetItem gives the table at the caret, or Nothing when the caret
    ''' is outside any table. Rows.GetItem gives the row at the caret. Only the second column is
    ''' read, and only when its text passes IsNumeric, so an empty or non-numeric cell leaves the
    ''' value unchanged.
    ''' </summary>
    Private Sub getRowTXT()
        Try
            With TextControl1
                If Not IsNothing(.Tables.GetItem) Then
                    If IsNumeric(.Tables.GetItem.Cells.GetItem(.Tables.GetItem.Rows.GetItem.Row, 2).Text) Then
                        UltraNumericEditor1.Value = .Tables.GetItem.Cells.GetItem(.Tables.GetItem.Rows.GetItem.Row, 2).Text
                    End If
                End If
            End With
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the row at the caret from the text log only; T keeps its row, so the two logs can
    ''' differ afterwards.
    ''' </summary>
    Private Sub deleteRowTXT()
        Try
            With Me.TextControl1
                If Not IsNothing(.Tables.GetItem) Then
                    .Tables.GetItem.Rows.Remove()
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' T is created here, so everything that uses T or the grid columns depends on Load having run.
    ''' "Ergebnis" is typed Double so the grid can apply numeric formats and masks.
    ''' ResetDisplayLayout before binding makes InitializeLayout format the columns from scratch.
    ''' </summary>
    Private Sub sdsCalculator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            T = New DataTable
            With T
                .Columns.Add("Operation")
                .Columns.Add("Ergebnis", GetType(Double))
            End With

            With UltraGrid1
                .ResetDisplayLayout()
                .DataSource = T
            End With
            UltraCalculator1.Clear()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The check on DataSource skips the change until Load has bound T, because the code below
    ''' needs the grid's "Ergebnis" column. Both input masks are cleared first; in the zero-digit
    ''' case they stay empty and both inputs take only integers.
    ''' </summary>
    Private Sub NumDigits_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumDigits.ValueChanged
        Try
            If Not IsNothing(UltraGrid1.DataSource) Then
                Me.UltraNumericEditor1.MaskInput = ""
                Me.UltraNumericEditor2.MaskInput = ""
                If NumDigits.Value = 0 Then
                    NumFormat = "##,##0"
                    Me.UltraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
                    Me.UltraNumericEditor2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Ergebnis").MaskInput = ""
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Ergebnis").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Integer
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Ergebnis").Format = "##,###,###0"
                Else
                    ' One "n" or "0" is appended per digit. For example, NumDigits 2 gives the
                    ' mask "-nn,nnn,nnn.nn", the grid format "##,###,####.00" and NumFormat
                    ' "##,##0.00".
                    Dim IMaskInput As String = "-nn,nnn,nnn."
                    Dim IFormat As String = "##,###,####."

                    NumFormat = "##,##0."
                    For Z As Integer = 1 To NumDigits.Value
                        IMaskInput = IMaskInput & "n"
                        IFormat = IFormat & "0"
                        NumFormat = NumFormat & "0"
                    Next Z
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Ergebnis").MaskInput = IMaskInput
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Ergebnis").Format = IFormat
                    ' Only the inputs get the "{LOC}" prefix; the grid column keeps the mask
                    ' without it.
                    IMaskInput = "{LOC}" & IMaskInput
                    Me.UltraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
                    Me.UltraNumericEditor2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
                    Me.UltraNumericEditor1.MaskInput = IMaskInput
                    Me.UltraNumericEditor2.MaskInput = IMaskInput
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Ergebnis").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Double
                End If

            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Settings that can be serialized for the calculator. The constructor sets Digits to 2,
    ''' continuing with the result on, and a size of 380 by 400; Stil and Design stay 0, which for
    ''' Stil is CalculatorStyles.Rechenmaschine.
    ''' </summary>
    <Serializable()> _
  Public Class sdsCalculatorConfiguration

        Public Stil As Integer
        Public Design As Integer
        Public Digits As Integer
        Public ValContinue As Boolean
        Public CalcHeight As Integer
        Public CalcWidth As Integer

        Public Sub New()
            Digits = 2
            ValContinue = True
            CalcHeight = 380
            CalcWidth = 400
        End Sub

    End Class

    ''' <summary>
    ''' canceled is True when the user closes without taking a value; Value is then 0.0.
    ''' </summary>
    Public Delegate Sub CloseButton_ClickedEventHandler(ByVal canceled As Boolean, ByVal Value As Double)

    ''' <summary>
    ''' Hands back the first input, which holds the last result when continuing with the result is
    ''' checked.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            RaiseEvent CloseButton_Clicked(False, Me.UltraNumericEditor1.Value)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Both close buttons, one for each style, cancel with the value 0.0.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click, cmdClassicClose.Click
        Try
            RaiseEvent CloseButton_Clicked(True, 0.0)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A display that is not numeric still reports canceled = False, with the value 0.0, so the
    ''' host cannot tell it apart from a real zero.
    ''' </summary>
    Private Sub cmdClassicOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClassicOK.Click
        Try
            If IsNumeric(UltraCalculator1.DisplayValue) Then
                RaiseEvent CloseButton_Clicked(False, Convert.ToDouble(UltraCalculator1.DisplayValue))
            Else
                RaiseEvent CloseButton_Clicked(False, 0.0)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Region " Rechenmaschine "

    ''' <summary>Das Zeichen des Operators (Taste des Ziffernblocks) für die Schaltfläche und das Protokoll.</summary>
    Private Function OperatorText(ByVal k As Keys) As String
        ' Keys.Add and any unknown key give "+", the same fallback calculate uses, so the button,
        ' the log and the arithmetic always agree.
        Select Case k
            Case Keys.Subtract : Return "-"
            Case Keys.Multiply : Return "*"
            Case Keys.Divide : Return "/"
            Case Else : Return "+"
        End Select
    End Function

    Private Sub setOperator(ByVal k As Keys)
        ' kc is the shared operator state that calculate reads; the drop-down button shows its
        ' sign.
        kc = k
        UltraDropDownButton1.Text = OperatorText(kc)
    End Sub

    ''' <summary>
    ''' Schreibt eine Rechnung ins Raster- und ins Druckprotokoll; mit "mit Ergebnis weiterrechnen" wird
    ''' das Ergebnis der neue Wert.
    ''' </summary>
    Private Sub addRow(ByVal Operation As String, ByVal Ergebnis As Double)
        ' The grid gets the raw Double and formats it through its column Format, while the text
        ' log gets the result already formatted with NumFormat.
        T.Rows.Add(Operation, Ergebnis)
        addRowTXT(Operation, Format(Ergebnis, NumFormat))
        ' Continuing puts the result back into the first input, so calculations chain: 10 + 5 logs
        ' 15, and the next operator applies to 15.
        If UltraCheckContinue.Checked Then UltraNumericEditor1.Value = Ergebnis
    End Sub

    ''' <summary>Rechnet den Wert mit dem Operator kc und der zweiten Eingabe; die Eingabe steht danach auf Null.</summary>
    Private Sub calculate()
        Try
            ' For example, W1 10, W2 4 and kc Subtract give Ergebnis 6, logged as both values
            ' formatted with NumFormat around " - ". Dividing by zero raises no error because the
            ' operands are Double; the result is infinity or NaN and is logged as such.
            Dim W1 As Double = CDbl(UltraNumericEditor1.Value)
            Dim W2 As Double = CDbl(UltraNumericEditor2.Value)
            Dim Ergebnis As Double
            Select Case kc
                Case Keys.Subtract : Ergebnis = W1 - W2
                Case Keys.Multiply : Ergebnis = W1 * W2
                Case Keys.Divide : Ergebnis = W1 / W2
                Case Else : Ergebnis = W1 + W2
            End Select
            addRow(Format(W1, NumFormat) & " " & OperatorText(kc) & " " & Format(W2, NumFormat), Ergebnis)
            ' The second input goes back to zero and is selected, so the next number typed
            ' replaces it.
            UltraNumericEditor2.Value = 0
            With UltraNumericEditor2
                .Focus()
                .SelectAll()
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Operatortasten des Ziffernblocks: im Wert stellen sie den Operator ein, in der zweiten Eingabe
    ''' rechnen sie wie an der Rechenmaschine sofort; Enter rechnet mit dem eingestellten Operator.
    ''' </summary>
    Private Sub UltraNumericEditor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraNumericEditor1.KeyDown, UltraNumericEditor2.KeyDown
        ' SuppressKeyPress keeps the operator character out of the numeric input. In the first
        ' input, an operator key only sets kc, and Enter just moves on to the second input. In the
        ' second input, the operator is set first and the calculation runs at once, so typing 4
        ' and pressing "*" with value 10 logs 10 * 4 with result 40.
        Try
            Select Case e.KeyCode
                Case Keys.Add, Keys.Subtract, Keys.Multiply, Keys.Divide, Keys.Enter
                    e.SuppressKeyPress = True
                    If e.KeyCode <> Keys.Enter Then setOperator(e.KeyCode)
                    If sender Is UltraNumericEditor2 Then
                        calculate()
                    Else
                        UltraNumericEditor2.Focus()
                        UltraNumericEditor2.SelectAll()
                    End If
            End Select
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "a" : setOperator(Keys.Add)
                Case "s" : setOperator(Keys.Subtract)
                Case "m" : setOperator(Keys.Multiply)
                Case "d" : setOperator(Keys.Divide)
                ' The square root uses only the first input and is logged like a calculation; a
                ' negative value gives NaN.
                Case "w" : addRow("√ " & Format(CDbl(UltraNumericEditor1.Value), NumFormat), Math.Sqrt(CDbl(UltraNumericEditor1.Value)))
                Case "zero" : UltraNumericEditor1.Value = 0
                Case "Reset" : resetAll()
                Case "setClipVal"
                    ' The raw value goes into the label's Tag for exact recall, and the formatted
                    ' text is shown. The label becomes visible only after a store, so "getClipVal"
                    ' does nothing until then.
                    LabelClipVal.Tag = UltraNumericEditor1.Value
                    LabelClipVal.Text = Format(CDbl(UltraNumericEditor1.Value), NumFormat)
                    LabelClipVal.Visible = True
                Case "getClipVal"
                    If LabelClipVal.Visible Then UltraNumericEditor1.Value = LabelClipVal.Tag
                Case "getRow" : getRowTXT()
                Case "delRow" : deleteRowTXT()
                ' Switching style through the property also runs setDesign.
                Case "master" : CalculatorStyle = CalculatorStyles.Rechenmaschine
                Case "classic" : CalculatorStyle = CalculatorStyles.Taschenrechner
            End Select
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region " Stil und Sichtbarkeit "

    ''' <summary>
    ''' Rechenmaschine: Eingabe mit Protokoll (Registerseite und Symbolleiste "master"); Taschenrechner:
    ''' der klassische Rechner (Registerseite und Symbolleiste "classic"). Der Wert wird als Stil in
    ''' sdsCalculatorConfiguration gespeichert.
    ''' </summary>
    Public Enum CalculatorStyles
        Rechenmaschine = 0
        Taschenrechner = 1
    End Enum

    Private _CalculatorStyle As CalculatorStyles = CalculatorStyles.Rechenmaschine
    Private _CommandBarVisible As Boolean = True
    Private _CloseButtonVisible As Boolean = True
    Private _SaveButtonVisible As Boolean = True
    Private _DruckProtokollVisible As Boolean = True

    ''' <summary>
    ''' Each setter in this region stores the value and then calls setDesign, so a change takes
    ''' effect at once.
    ''' </summary>
    Public Property CalculatorStyle() As CalculatorStyles
        Get
            Return _CalculatorStyle
        End Get
        Set(ByVal value As CalculatorStyles)
            _CalculatorStyle = value
            setDesign()
        End Set
    End Property

    ''' <summary>Die Symbolleiste des eingestellten Stils.</summary>
    Public Property CommandBarVisible() As Boolean
        Get
            Return _CommandBarVisible
        End Get
        Set(ByVal value As Boolean)
            _CommandBarVisible = value
            setDesign()
        End Set
    End Property

    ''' <summary>Die Schaltflächen "Schliessen" (beide Stile).</summary>
    Public Property CloseButtonVisible() As Boolean
        Get
            Return _CloseButtonVisible
        End Get
        Set(ByVal value As Boolean)
            _CloseButtonVisible = value
            setDesign()
        End Set
    End Property

    ''' <summary>Die Schaltflächen "OK", die den Wert übernehmen (beide Stile).</summary>
    Public Property SaveButtonVisible() As Boolean
        Get
            Return _SaveButtonVisible
        End Get
        Set(ByVal value As Boolean)
            _SaveButtonVisible = value
            setDesign()
        End Set
    End Property

    ''' <summary>Die Registerseite mit dem druckbaren Protokoll (Textfeld); sonst bleibt nur das Rasterprotokoll.</summary>
    Public Property DruckProtokollVisible() As Boolean
        Get
            Return _DruckProtokollVisible
        End Get
        Set(ByVal value As Boolean)
            _DruckProtokollVisible = value
            setDesign()
        End Set
    End Property

    ''' <summary>
    ''' Zeigt die Registerseite und die Symbolleiste des eingestellten Stils und setzt die Sichtbarkeit
    ''' der Schaltflächen und des Druckprotokolls.
    ''' </summary>
    Public Sub setDesign()
        Try
            ' The tab and toolbar keys "classic" and "master" must exist in the designer; a
            ' missing key ends in the Catch below. A toolbar is shown only when the command bar is
            ' enabled and its style is active, so at most one of the two is visible.
            Dim isClassic As Boolean = (_CalculatorStyle = CalculatorStyles.Taschenrechner)
            With UltraTabControl2
                .SelectedTab = .Tabs(If(isClassic, "classic", "master"))
            End With
            With UltraToolbarsManager1
                .Toolbars("master").Visible = _CommandBarVisible And Not isClassic
                .Toolbars("classic").Visible = _CommandBarVisible And isClassic
            End With
            cmdClose.Visible = _CloseButtonVisible
            cmdClassicClose.Visible = _CloseButtonVisible
            cmdOK.Visible = _SaveButtonVisible
            cmdClassicOK.Visible = _SaveButtonVisible
            ' Tab 0 holds the printable log. When it is hidden, tab 1 is selected so a hidden tab
            ' is never left as the current one.
            With UltraTabControl1
                .Tabs(0).Visible = _DruckProtokollVisible
                .SelectedTab = .Tabs(If(_DruckProtokollVisible, 0, 1))
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Übernimmt den Startwert in die Eingabe und in den klassischen Rechner.</summary>
    Public Sub setInitialValue(ByVal Wert As Double)
        ' Both calculators get the same value, so each style starts from it.
        Try
            Me.UltraNumericEditor1.Value = Wert
            Me.UltraCalculator1.Value = Wert
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

End Class
