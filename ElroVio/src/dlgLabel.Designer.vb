<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgLabel
  Inherits System.Windows.Forms.Form

  'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Wird vom Windows Form-Designer benötigt.
  Private components As System.ComponentModel.IContainer

  'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
  'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
  'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgLabel))
    Me.dlgEtikett_Fill_Panel = New System.Windows.Forms.Panel
    Me.EtikettName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
    Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
    Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
    Me.RRight = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
    Me.RLeft = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
    Me.RBottom = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
    Me.RTop = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
    Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
    Me.EtikettH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
    Me.EtikettB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
    Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
    Me.Spalten = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
    Me.Zeilen = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
    Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
    Me.PaperMarginT = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
    Me.PaperMarginL = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
    Me.cmdNo = New Infragistics.Win.Misc.UltraButton
    Me.cmdOK = New Infragistics.Win.Misc.UltraButton
    Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
    Me._dlgEtikett_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
    Me._dlgEtikett_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
    Me._dlgEtikett_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
    Me._dlgEtikett_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
    Me.dlgEtikett_Fill_Panel.SuspendLayout()
    CType(Me.EtikettName, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UltraGroupBox4.SuspendLayout()
    CType(Me.RRight, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RLeft, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RBottom, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RTop, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UltraGroupBox3.SuspendLayout()
    CType(Me.EtikettH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EtikettB, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UltraGroupBox2.SuspendLayout()
    CType(Me.Spalten, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Zeilen, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UltraGroupBox1.SuspendLayout()
    CType(Me.PaperMarginT, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PaperMarginL, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'dlgEtikett_Fill_Panel
    '
    Me.dlgEtikett_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
    Me.dlgEtikett_Fill_Panel.Controls.Add(Me.EtikettName)
    Me.dlgEtikett_Fill_Panel.Controls.Add(Me.UltraLabel11)
    Me.dlgEtikett_Fill_Panel.Controls.Add(Me.UltraGroupBox4)
    Me.dlgEtikett_Fill_Panel.Controls.Add(Me.UltraGroupBox3)
    Me.dlgEtikett_Fill_Panel.Controls.Add(Me.UltraGroupBox2)
    Me.dlgEtikett_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
    Me.dlgEtikett_Fill_Panel.Controls.Add(Me.cmdNo)
    Me.dlgEtikett_Fill_Panel.Controls.Add(Me.cmdOK)
    Me.dlgEtikett_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
    Me.dlgEtikett_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dlgEtikett_Fill_Panel.Location = New System.Drawing.Point(8, 28)
    Me.dlgEtikett_Fill_Panel.Name = "dlgEtikett_Fill_Panel"
    Me.dlgEtikett_Fill_Panel.Size = New System.Drawing.Size(568, 512)
    Me.dlgEtikett_Fill_Panel.TabIndex = 0
    '
    'EtikettName
    '
    Me.EtikettName.Location = New System.Drawing.Point(135, 42)
    Me.EtikettName.Name = "EtikettName"
    Me.EtikettName.Size = New System.Drawing.Size(294, 21)
    Me.EtikettName.TabIndex = 0
    '
    'UltraLabel11
    '
    Appearance20.BackColor = System.Drawing.Color.Transparent
    Appearance20.FontData.SizeInPoints = 11.0!
    Me.UltraLabel11.Appearance = Appearance20
    Me.UltraLabel11.Location = New System.Drawing.Point(28, 42)
    Me.UltraLabel11.Name = "UltraLabel11"
    Me.UltraLabel11.Size = New System.Drawing.Size(143, 23)
    Me.UltraLabel11.TabIndex = 11
    Me.UltraLabel11.Text = "Bezeichnung:"
    '
    'UltraGroupBox4
    '
    Appearance24.BackColor = System.Drawing.Color.Transparent
    Me.UltraGroupBox4.Appearance = Appearance24
    Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftRaised
    Me.UltraGroupBox4.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Left
    Appearance26.BackColor = System.Drawing.Color.WhiteSmoke
    Me.UltraGroupBox4.ContentAreaAppearance = Appearance26
    Me.UltraGroupBox4.Controls.Add(Me.RRight)
    Me.UltraGroupBox4.Controls.Add(Me.UltraLabel9)
    Me.UltraGroupBox4.Controls.Add(Me.RLeft)
    Me.UltraGroupBox4.Controls.Add(Me.UltraLabel10)
    Me.UltraGroupBox4.Controls.Add(Me.RBottom)
    Me.UltraGroupBox4.Controls.Add(Me.UltraLabel7)
    Me.UltraGroupBox4.Controls.Add(Me.RTop)
    Me.UltraGroupBox4.Controls.Add(Me.UltraLabel8)
    Appearance31.BackColor = System.Drawing.Color.Gainsboro
    Appearance31.ForeColor = System.Drawing.Color.DimGray
    Me.UltraGroupBox4.HeaderAppearance = Appearance31
    Me.UltraGroupBox4.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopInsideBorder
    Me.UltraGroupBox4.Location = New System.Drawing.Point(290, 93)
    Me.UltraGroupBox4.Name = "UltraGroupBox4"
    Me.UltraGroupBox4.Size = New System.Drawing.Size(241, 191)
    Me.UltraGroupBox4.TabIndex = 2
    Me.UltraGroupBox4.Text = "Textabstand zum Etikettenrand"
    Me.UltraGroupBox4.UseAppStyling = False
    '
    'RRight
    '
    Me.RRight.Location = New System.Drawing.Point(85, 128)
    Me.RRight.MaskInput = "nnn mm"
    Me.RRight.MinValue = 0
    Me.RRight.Name = "RRight"
    Me.RRight.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.RRight.Size = New System.Drawing.Size(98, 21)
    Me.RRight.TabIndex = 15
    '
    'UltraLabel9
    '
    Appearance33.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel9.Appearance = Appearance33
    Me.UltraLabel9.Location = New System.Drawing.Point(27, 132)
    Me.UltraLabel9.Name = "UltraLabel9"
    Me.UltraLabel9.Size = New System.Drawing.Size(52, 23)
    Me.UltraLabel9.TabIndex = 14
    Me.UltraLabel9.Text = "Rechts:"
    '
    'RLeft
    '
    Me.RLeft.Location = New System.Drawing.Point(85, 101)
    Me.RLeft.MaskInput = "nnn mm"
    Me.RLeft.MinValue = 0
    Me.RLeft.Name = "RLeft"
    Me.RLeft.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.RLeft.Size = New System.Drawing.Size(98, 21)
    Me.RLeft.TabIndex = 13
    '
    'UltraLabel10
    '
    Appearance35.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel10.Appearance = Appearance35
    Me.UltraLabel10.Location = New System.Drawing.Point(27, 105)
    Me.UltraLabel10.Name = "UltraLabel10"
    Me.UltraLabel10.Size = New System.Drawing.Size(52, 23)
    Me.UltraLabel10.TabIndex = 12
    Me.UltraLabel10.Text = "Links:"
    '
    'RBottom
    '
    Me.RBottom.Location = New System.Drawing.Point(85, 74)
    Me.RBottom.MaskInput = "nnn mm"
    Me.RBottom.MinValue = 0
    Me.RBottom.Name = "RBottom"
    Me.RBottom.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.RBottom.Size = New System.Drawing.Size(98, 21)
    Me.RBottom.TabIndex = 11
    '
    'UltraLabel7
    '
    Appearance34.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel7.Appearance = Appearance34
    Me.UltraLabel7.Location = New System.Drawing.Point(27, 51)
    Me.UltraLabel7.Name = "UltraLabel7"
    Me.UltraLabel7.Size = New System.Drawing.Size(52, 23)
    Me.UltraLabel7.TabIndex = 10
    Me.UltraLabel7.Text = "Oben:"
    '
    'RTop
    '
    Me.RTop.Location = New System.Drawing.Point(85, 47)
    Me.RTop.MaskInput = "nnn mm"
    Me.RTop.MinValue = 0
    Me.RTop.Name = "RTop"
    Me.RTop.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.RTop.Size = New System.Drawing.Size(98, 21)
    Me.RTop.TabIndex = 9
    '
    'UltraLabel8
    '
    Appearance37.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel8.Appearance = Appearance37
    Me.UltraLabel8.Location = New System.Drawing.Point(27, 78)
    Me.UltraLabel8.Name = "UltraLabel8"
    Me.UltraLabel8.Size = New System.Drawing.Size(52, 23)
    Me.UltraLabel8.TabIndex = 8
    Me.UltraLabel8.Text = "Unten:"
    '
    'UltraGroupBox3
    '
    Appearance77.BackColor = System.Drawing.Color.Transparent
    Me.UltraGroupBox3.Appearance = Appearance77
    Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftRaised
    Me.UltraGroupBox3.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Left
    Appearance32.BackColor = System.Drawing.Color.WhiteSmoke
    Me.UltraGroupBox3.ContentAreaAppearance = Appearance32
    Me.UltraGroupBox3.Controls.Add(Me.EtikettH)
    Me.UltraGroupBox3.Controls.Add(Me.UltraLabel5)
    Me.UltraGroupBox3.Controls.Add(Me.EtikettB)
    Me.UltraGroupBox3.Controls.Add(Me.UltraLabel6)
    Appearance11.BackColor = System.Drawing.Color.Gainsboro
    Appearance11.ForeColor = System.Drawing.Color.DimGray
    Me.UltraGroupBox3.HeaderAppearance = Appearance11
    Me.UltraGroupBox3.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopInsideBorder
    Me.UltraGroupBox3.Location = New System.Drawing.Point(290, 312)
    Me.UltraGroupBox3.Name = "UltraGroupBox3"
    Me.UltraGroupBox3.Size = New System.Drawing.Size(241, 110)
    Me.UltraGroupBox3.TabIndex = 4
    Me.UltraGroupBox3.Text = "Größe der  Etiketten"
    Me.UltraGroupBox3.UseAppStyling = False
    '
    'EtikettH
    '
    Me.EtikettH.Location = New System.Drawing.Point(86, 71)
    Me.EtikettH.MaskInput = "nnn.nn mm"
    Me.EtikettH.MinValue = 0
    Me.EtikettH.Name = "EtikettH"
    Me.EtikettH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
    Me.EtikettH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.EtikettH.Size = New System.Drawing.Size(98, 21)
    Me.EtikettH.TabIndex = 11
    '
    'UltraLabel5
    '
    Appearance12.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel5.Appearance = Appearance12
    Me.UltraLabel5.Location = New System.Drawing.Point(28, 75)
    Me.UltraLabel5.Name = "UltraLabel5"
    Me.UltraLabel5.Size = New System.Drawing.Size(52, 23)
    Me.UltraLabel5.TabIndex = 10
    Me.UltraLabel5.Text = "Höhe"
    '
    'EtikettB
    '
    Me.EtikettB.Location = New System.Drawing.Point(86, 44)
    Me.EtikettB.MaskInput = "nnn.nn mm"
    Me.EtikettB.MinValue = 0
    Me.EtikettB.Name = "EtikettB"
    Me.EtikettB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
    Me.EtikettB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.EtikettB.Size = New System.Drawing.Size(98, 21)
    Me.EtikettB.TabIndex = 9
    '
    'UltraLabel6
    '
    Appearance15.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel6.Appearance = Appearance15
    Me.UltraLabel6.Location = New System.Drawing.Point(28, 48)
    Me.UltraLabel6.Name = "UltraLabel6"
    Me.UltraLabel6.Size = New System.Drawing.Size(52, 23)
    Me.UltraLabel6.TabIndex = 8
    Me.UltraLabel6.Text = "Breite:"
    '
    'UltraGroupBox2
    '
    Appearance16.BackColor = System.Drawing.Color.Transparent
    Me.UltraGroupBox2.Appearance = Appearance16
    Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftRaised
    Me.UltraGroupBox2.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Left
    Appearance18.BackColor = System.Drawing.Color.WhiteSmoke
    Me.UltraGroupBox2.ContentAreaAppearance = Appearance18
    Me.UltraGroupBox2.Controls.Add(Me.Spalten)
    Me.UltraGroupBox2.Controls.Add(Me.UltraLabel3)
    Me.UltraGroupBox2.Controls.Add(Me.Zeilen)
    Me.UltraGroupBox2.Controls.Add(Me.UltraLabel4)
    Appearance19.BackColor = System.Drawing.Color.Gainsboro
    Appearance19.ForeColor = System.Drawing.Color.DimGray
    Me.UltraGroupBox2.HeaderAppearance = Appearance19
    Me.UltraGroupBox2.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopInsideBorder
    Me.UltraGroupBox2.Location = New System.Drawing.Point(28, 312)
    Me.UltraGroupBox2.Name = "UltraGroupBox2"
    Me.UltraGroupBox2.Size = New System.Drawing.Size(241, 110)
    Me.UltraGroupBox2.TabIndex = 3
    Me.UltraGroupBox2.Text = "Anzahl Etiketten"
    Me.UltraGroupBox2.UseAppStyling = False
    '
    'Spalten
    '
    Me.Spalten.Location = New System.Drawing.Point(86, 71)
    Me.Spalten.MaskInput = "nnn"
    Me.Spalten.MinValue = 0
    Me.Spalten.Name = "Spalten"
    Me.Spalten.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.Spalten.Size = New System.Drawing.Size(98, 21)
    Me.Spalten.TabIndex = 11
    '
    'UltraLabel3
    '
    Appearance17.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel3.Appearance = Appearance17
    Me.UltraLabel3.Location = New System.Drawing.Point(28, 75)
    Me.UltraLabel3.Name = "UltraLabel3"
    Me.UltraLabel3.Size = New System.Drawing.Size(52, 23)
    Me.UltraLabel3.TabIndex = 10
    Me.UltraLabel3.Text = "Spalten"
    '
    'Zeilen
    '
    Me.Zeilen.Location = New System.Drawing.Point(86, 44)
    Me.Zeilen.MaskInput = "nnn"
    Me.Zeilen.MinValue = 0
    Me.Zeilen.Name = "Zeilen"
    Me.Zeilen.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.Zeilen.Size = New System.Drawing.Size(98, 21)
    Me.Zeilen.TabIndex = 9
    '
    'UltraLabel4
    '
    Appearance13.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel4.Appearance = Appearance13
    Me.UltraLabel4.Location = New System.Drawing.Point(28, 48)
    Me.UltraLabel4.Name = "UltraLabel4"
    Me.UltraLabel4.Size = New System.Drawing.Size(52, 23)
    Me.UltraLabel4.TabIndex = 8
    Me.UltraLabel4.Text = "Zeilen:"
    '
    'UltraGroupBox1
    '
    Appearance1.BackColor = System.Drawing.Color.Transparent
    Me.UltraGroupBox1.Appearance = Appearance1
    Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftRaised
    Me.UltraGroupBox1.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Left
    Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
    Me.UltraGroupBox1.ContentAreaAppearance = Appearance2
    Me.UltraGroupBox1.Controls.Add(Me.PaperMarginT)
    Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
    Me.UltraGroupBox1.Controls.Add(Me.PaperMarginL)
    Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
    Appearance3.BackColor = System.Drawing.Color.Gainsboro
    Appearance3.ForeColor = System.Drawing.Color.DimGray
    Me.UltraGroupBox1.HeaderAppearance = Appearance3
    Me.UltraGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopInsideBorder
    Me.UltraGroupBox1.Location = New System.Drawing.Point(28, 93)
    Me.UltraGroupBox1.Name = "UltraGroupBox1"
    Me.UltraGroupBox1.Size = New System.Drawing.Size(241, 110)
    Me.UltraGroupBox1.TabIndex = 1
    Me.UltraGroupBox1.Text = "Papierrand"
    Me.UltraGroupBox1.UseAppStyling = False
    '
    'PaperMarginT
    '
    Me.PaperMarginT.Location = New System.Drawing.Point(86, 71)
    Me.PaperMarginT.MaskInput = "nnn.nn mm"
    Me.PaperMarginT.MinValue = 0
    Me.PaperMarginT.Name = "PaperMarginT"
    Me.PaperMarginT.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
    Me.PaperMarginT.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.PaperMarginT.Size = New System.Drawing.Size(98, 21)
    Me.PaperMarginT.TabIndex = 11
    '
    'UltraLabel2
    '
    Appearance4.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel2.Appearance = Appearance4
    Me.UltraLabel2.Location = New System.Drawing.Point(28, 75)
    Me.UltraLabel2.Name = "UltraLabel2"
    Me.UltraLabel2.Size = New System.Drawing.Size(52, 23)
    Me.UltraLabel2.TabIndex = 10
    Me.UltraLabel2.Text = "Oben:"
    '
    'PaperMarginL
    '
    Me.PaperMarginL.Location = New System.Drawing.Point(86, 44)
    Me.PaperMarginL.MaskInput = "nnn.nn mm"
    Me.PaperMarginL.MinValue = 0
    Me.PaperMarginL.Name = "PaperMarginL"
    Me.PaperMarginL.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
    Me.PaperMarginL.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.PaperMarginL.Size = New System.Drawing.Size(98, 21)
    Me.PaperMarginL.TabIndex = 9
    '
    'UltraLabel1
    '
    Appearance5.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel1.Appearance = Appearance5
    Me.UltraLabel1.Location = New System.Drawing.Point(28, 48)
    Me.UltraLabel1.Name = "UltraLabel1"
    Me.UltraLabel1.Size = New System.Drawing.Size(52, 23)
    Me.UltraLabel1.TabIndex = 8
    Me.UltraLabel1.Text = "Links:"
    '
    'cmdNo
    '
    Me.cmdNo.Location = New System.Drawing.Point(350, 474)
    Me.cmdNo.Name = "cmdNo"
    Me.cmdNo.Size = New System.Drawing.Size(94, 26)
    Me.cmdNo.TabIndex = 6
    Me.cmdNo.Text = "Abbrechen"
    '
    'cmdOK
    '
    Me.cmdOK.Location = New System.Drawing.Point(450, 474)
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.Size = New System.Drawing.Size(94, 26)
    Me.cmdOK.TabIndex = 5
    Me.cmdOK.Text = "OK"
    '
    'UltraFormManager1
    '
    Me.UltraFormManager1.Form = Me
    Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
    Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2007
    Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    '_dlgEtikett_UltraFormManager_Dock_Area_Left
    '
    Me._dlgEtikett_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._dlgEtikett_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._dlgEtikett_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
    Me._dlgEtikett_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
    Me._dlgEtikett_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
    Me._dlgEtikett_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
    Me._dlgEtikett_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
    Me._dlgEtikett_UltraFormManager_Dock_Area_Left.Name = "_dlgEtikett_UltraFormManager_Dock_Area_Left"
    Me._dlgEtikett_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 512)
    '
    '_dlgEtikett_UltraFormManager_Dock_Area_Right
    '
    Me._dlgEtikett_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._dlgEtikett_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._dlgEtikett_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
    Me._dlgEtikett_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
    Me._dlgEtikett_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
    Me._dlgEtikett_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
    Me._dlgEtikett_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(576, 28)
    Me._dlgEtikett_UltraFormManager_Dock_Area_Right.Name = "_dlgEtikett_UltraFormManager_Dock_Area_Right"
    Me._dlgEtikett_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 512)
    '
    '_dlgEtikett_UltraFormManager_Dock_Area_Top
    '
    Me._dlgEtikett_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._dlgEtikett_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._dlgEtikett_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
    Me._dlgEtikett_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
    Me._dlgEtikett_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
    Me._dlgEtikett_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
    Me._dlgEtikett_UltraFormManager_Dock_Area_Top.Name = "_dlgEtikett_UltraFormManager_Dock_Area_Top"
    Me._dlgEtikett_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(584, 28)
    '
    '_dlgEtikett_UltraFormManager_Dock_Area_Bottom
    '
    Me._dlgEtikett_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._dlgEtikett_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._dlgEtikett_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
    Me._dlgEtikett_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
    Me._dlgEtikett_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
    Me._dlgEtikett_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
    Me._dlgEtikett_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 540)
    Me._dlgEtikett_UltraFormManager_Dock_Area_Bottom.Name = "_dlgEtikett_UltraFormManager_Dock_Area_Bottom"
    Me._dlgEtikett_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(584, 8)
    '
    'dlgLabel
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(584, 548)
    Me.Controls.Add(Me.dlgEtikett_Fill_Panel)
    Me.Controls.Add(Me._dlgEtikett_UltraFormManager_Dock_Area_Left)
    Me.Controls.Add(Me._dlgEtikett_UltraFormManager_Dock_Area_Right)
    Me.Controls.Add(Me._dlgEtikett_UltraFormManager_Dock_Area_Top)
    Me.Controls.Add(Me._dlgEtikett_UltraFormManager_Dock_Area_Bottom)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "dlgLabel"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Etiketten-Format"
    Me.dlgEtikett_Fill_Panel.ResumeLayout(False)
    Me.dlgEtikett_Fill_Panel.PerformLayout()
    CType(Me.EtikettName, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraGroupBox4.ResumeLayout(False)
    Me.UltraGroupBox4.PerformLayout()
    CType(Me.RRight, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RLeft, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RBottom, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RTop, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraGroupBox3.ResumeLayout(False)
    Me.UltraGroupBox3.PerformLayout()
    CType(Me.EtikettH, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EtikettB, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraGroupBox2.ResumeLayout(False)
    Me.UltraGroupBox2.PerformLayout()
    CType(Me.Spalten, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Zeilen, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraGroupBox1.ResumeLayout(False)
    Me.UltraGroupBox1.PerformLayout()
    CType(Me.PaperMarginT, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PaperMarginL, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents dlgEtikett_Fill_Panel As System.Windows.Forms.Panel
  Friend WithEvents cmdNo As Infragistics.Win.Misc.UltraButton
  Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
  Friend WithEvents PaperMarginL As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
  Friend WithEvents PaperMarginT As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
  Friend WithEvents Spalten As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents Zeilen As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
  Friend WithEvents RBottom As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents RTop As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
  Friend WithEvents EtikettH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents EtikettB As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents RRight As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents RLeft As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents EtikettName As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
  Friend WithEvents _dlgEtikett_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
  Friend WithEvents _dlgEtikett_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
  Friend WithEvents _dlgEtikett_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
  Friend WithEvents _dlgEtikett_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
End Class
