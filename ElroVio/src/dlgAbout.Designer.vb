<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAbout))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.L1 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.L2 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.L3 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.L4 = New Infragistics.Win.Misc.UltraLabel
        Me.PanelGlas = New System.Windows.Forms.Panel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.L5 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.L6 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.L7 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.L8 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.L9 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.L10 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.L11 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.TextControl1 = New TXTextControl.TextControl
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.UltraTrackBar1 = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.cmdPrint = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelVersion = New Infragistics.Win.Misc.UltraLabel
        Me.LabelEdition = New Infragistics.Win.Misc.UltraLabel
        Me.LabelApplication = New Infragistics.Win.Misc.UltraLabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.LabelCompetence = New Infragistics.Win.Misc.UltraLabel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.LabelCytarex = New Infragistics.Win.Misc.UltraLabel
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgAbout_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me._dlgAbout_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgAbout_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgAbout_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgAbout_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.PanelGlas.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgAbout_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgAbout_Fill_Panel.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 31)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(660, 460)
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Controls.Add(Me.Panel9)
        Me.Panel7.Controls.Add(Me.Panel12)
        Me.Panel7.Controls.Add(Me.Panel11)
        Me.Panel7.Controls.Add(Me.PanelGlas)
        Me.Panel7.Controls.Add(Me.Panel15)
        Me.Panel7.Controls.Add(Me.Panel10)
        Me.Panel7.Controls.Add(Me.Panel16)
        Me.Panel7.Controls.Add(Me.Panel14)
        Me.Panel7.Controls.Add(Me.Panel17)
        Me.Panel7.Controls.Add(Me.Panel18)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(40, 15, 0, 0)
        Me.Panel7.Size = New System.Drawing.Size(572, 423)
        Me.Panel7.TabIndex = 12
        '
        'Panel8
        '
        Me.Panel8.AutoSize = True
        Me.Panel8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel8.Controls.Add(Me.UltraLabel5)
        Me.Panel8.Controls.Add(Me.L1)
        Me.Panel8.Location = New System.Drawing.Point(45, 23)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(372, 33)
        Me.Panel8.TabIndex = 13
        '
        'UltraLabel5
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance1
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.ImageList = Me.ImageList1
        Me.UltraLabel5.Location = New System.Drawing.Point(32, 3)
        Me.UltraLabel5.MaximumSize = New System.Drawing.Size(440, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(337, 27)
        Me.UltraLabel5.TabIndex = 11
        Me.UltraLabel5.Text = "Adressmanagement, Artikelverwaltung, Faktura, Textverarbeitung, Zahlungsverfolgun" & _
            "g, Statistik und Auswertungen"
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "cancel.png")
        Me.ImageList1.Images.SetKeyName(1, "Ok 1.png")
        Me.ImageList1.Images.SetKeyName(2, "Ok 2.png")
        '
        'L1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.Image = "Ok 1.png"
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.L1.Appearance = Appearance2
        Me.L1.AutoSize = True
        Me.L1.ImageList = Me.ImageList1
        Me.L1.Location = New System.Drawing.Point(3, 3)
        Me.L1.Name = "L1"
        Me.L1.Padding = New System.Drawing.Size(5, 0)
        Me.L1.Size = New System.Drawing.Size(26, 16)
        Me.L1.TabIndex = 10
        Me.L1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel9
        '
        Me.Panel9.AutoSize = True
        Me.Panel9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel9.Controls.Add(Me.UltraLabel6)
        Me.Panel9.Controls.Add(Me.L2)
        Me.Panel9.Location = New System.Drawing.Point(45, 64)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(431, 33)
        Me.Panel9.TabIndex = 14
        '
        'UltraLabel6
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel6.Appearance = Appearance10
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.ImageList = Me.ImageList1
        Me.UltraLabel6.Location = New System.Drawing.Point(32, 3)
        Me.UltraLabel6.MaximumSize = New System.Drawing.Size(440, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(396, 27)
        Me.UltraLabel6.TabIndex = 11
        Me.UltraLabel6.Text = "Angebot und Auftrag: wandeln Sie Angebote mit einem einfachen Mausklick in Aufträ" & _
            "ge oder Rechnungen"
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'L2
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.L2.Appearance = Appearance9
        Me.L2.AutoSize = True
        Me.L2.ImageList = Me.ImageList1
        Me.L2.Location = New System.Drawing.Point(3, 3)
        Me.L2.Name = "L2"
        Me.L2.Padding = New System.Drawing.Size(5, 0)
        Me.L2.Size = New System.Drawing.Size(10, 0)
        Me.L2.TabIndex = 10
        Me.L2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel12
        '
        Me.Panel12.AutoSize = True
        Me.Panel12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel12.Controls.Add(Me.UltraLabel10)
        Me.Panel12.Controls.Add(Me.L3)
        Me.Panel12.Location = New System.Drawing.Point(45, 105)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(422, 33)
        Me.Panel12.TabIndex = 17
        '
        'UltraLabel10
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel10.Appearance = Appearance17
        Me.UltraLabel10.AutoSize = True
        Me.UltraLabel10.ImageList = Me.ImageList1
        Me.UltraLabel10.Location = New System.Drawing.Point(32, 3)
        Me.UltraLabel10.MaximumSize = New System.Drawing.Size(440, 0)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(387, 27)
        Me.UltraLabel10.TabIndex = 11
        Me.UltraLabel10.Text = "Projektabrechnung mit Fortschreibungsfunktion für Abschlagszahlungen und Schlussr" & _
            "echnung"
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'L3
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.L3.Appearance = Appearance18
        Me.L3.AutoSize = True
        Me.L3.ImageList = Me.ImageList1
        Me.L3.Location = New System.Drawing.Point(3, 3)
        Me.L3.Name = "L3"
        Me.L3.Padding = New System.Drawing.Size(5, 0)
        Me.L3.Size = New System.Drawing.Size(10, 0)
        Me.L3.TabIndex = 10
        Me.L3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel11
        '
        Me.Panel11.AutoSize = True
        Me.Panel11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel11.Controls.Add(Me.UltraLabel8)
        Me.Panel11.Controls.Add(Me.L4)
        Me.Panel11.Location = New System.Drawing.Point(45, 146)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(451, 33)
        Me.Panel11.TabIndex = 16
        '
        'UltraLabel8
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel8.Appearance = Appearance13
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.ImageList = Me.ImageList1
        Me.UltraLabel8.Location = New System.Drawing.Point(32, 3)
        Me.UltraLabel8.MaximumSize = New System.Drawing.Size(440, 0)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(416, 27)
        Me.UltraLabel8.TabIndex = 11
        Me.UltraLabel8.Text = "Extra Kalkulation: Gesamtpreisrate, Zuschlagsberechnung, Preisberechnung nach Auf" & _
            "mass"
        Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'L4
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.L4.Appearance = Appearance14
        Me.L4.AutoSize = True
        Me.L4.ImageList = Me.ImageList1
        Me.L4.Location = New System.Drawing.Point(3, 3)
        Me.L4.Name = "L4"
        Me.L4.Padding = New System.Drawing.Size(5, 0)
        Me.L4.Size = New System.Drawing.Size(10, 0)
        Me.L4.TabIndex = 10
        Me.L4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelGlas
        '
        Me.PanelGlas.AutoSize = True
        Me.PanelGlas.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelGlas.Controls.Add(Me.UltraLabel12)
        Me.PanelGlas.Controls.Add(Me.L5)
        Me.PanelGlas.Location = New System.Drawing.Point(45, 187)
        Me.PanelGlas.Name = "PanelGlas"
        Me.PanelGlas.Size = New System.Drawing.Size(334, 22)
        Me.PanelGlas.TabIndex = 18
        Me.PanelGlas.Visible = False
        '
        'UltraLabel12
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel12.Appearance = Appearance15
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.ImageList = Me.ImageList1
        Me.UltraLabel12.Location = New System.Drawing.Point(32, 3)
        Me.UltraLabel12.MaximumSize = New System.Drawing.Size(440, 0)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(299, 14)
        Me.UltraLabel12.TabIndex = 11
        Me.UltraLabel12.Text = "Kalkulationsschema Elmelia und Gothaer Glasversicherung"
        Me.UltraLabel12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'L5
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.Image = "Ok 1.png"
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.L5.Appearance = Appearance16
        Me.L5.AutoSize = True
        Me.L5.ImageList = Me.ImageList1
        Me.L5.Location = New System.Drawing.Point(3, 3)
        Me.L5.Name = "L5"
        Me.L5.Padding = New System.Drawing.Size(5, 0)
        Me.L5.Size = New System.Drawing.Size(26, 16)
        Me.L5.TabIndex = 10
        Me.L5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel15
        '
        Me.Panel15.AutoSize = True
        Me.Panel15.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel15.Controls.Add(Me.UltraLabel16)
        Me.Panel15.Controls.Add(Me.L6)
        Me.Panel15.Location = New System.Drawing.Point(45, 217)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(455, 20)
        Me.Panel15.TabIndex = 20
        '
        'UltraLabel16
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel16.Appearance = Appearance11
        Me.UltraLabel16.AutoSize = True
        Me.UltraLabel16.ImageList = Me.ImageList1
        Me.UltraLabel16.Location = New System.Drawing.Point(32, 3)
        Me.UltraLabel16.MaximumSize = New System.Drawing.Size(440, 0)
        Me.UltraLabel16.MinimumSize = New System.Drawing.Size(420, 0)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(420, 14)
        Me.UltraLabel16.TabIndex = 11
        Me.UltraLabel16.Text = "Email- Versand"
        Me.UltraLabel16.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'L6
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.L6.Appearance = Appearance12
        Me.L6.AutoSize = True
        Me.L6.ImageList = Me.ImageList1
        Me.L6.Location = New System.Drawing.Point(3, 3)
        Me.L6.Name = "L6"
        Me.L6.Padding = New System.Drawing.Size(5, 0)
        Me.L6.Size = New System.Drawing.Size(10, 0)
        Me.L6.TabIndex = 10
        Me.L6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel10
        '
        Me.Panel10.AutoSize = True
        Me.Panel10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel10.Controls.Add(Me.UltraLabel1)
        Me.Panel10.Controls.Add(Me.L7)
        Me.Panel10.Location = New System.Drawing.Point(45, 245)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(451, 33)
        Me.Panel10.TabIndex = 15
        '
        'UltraLabel1
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.ImageList = Me.ImageList1
        Me.UltraLabel1.Location = New System.Drawing.Point(32, 3)
        Me.UltraLabel1.MaximumSize = New System.Drawing.Size(440, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(416, 27)
        Me.UltraLabel1.TabIndex = 11
        Me.UltraLabel1.Text = "Marketing und Schriftverkehr: Serienbrief, Etikettendruck, Telefon- Favoritenlist" & _
            "en, Wiedervolge für Angebote"
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'L7
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.L7.Appearance = Appearance4
        Me.L7.AutoSize = True
        Me.L7.ImageList = Me.ImageList1
        Me.L7.Location = New System.Drawing.Point(3, 3)
        Me.L7.Name = "L7"
        Me.L7.Padding = New System.Drawing.Size(5, 0)
        Me.L7.Size = New System.Drawing.Size(10, 0)
        Me.L7.TabIndex = 10
        Me.L7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel16
        '
        Me.Panel16.AutoSize = True
        Me.Panel16.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel16.Controls.Add(Me.UltraLabel18)
        Me.Panel16.Controls.Add(Me.L8)
        Me.Panel16.Location = New System.Drawing.Point(45, 286)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(455, 20)
        Me.Panel16.TabIndex = 21
        '
        'UltraLabel18
        '
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel18.Appearance = Appearance34
        Me.UltraLabel18.AutoSize = True
        Me.UltraLabel18.ImageList = Me.ImageList1
        Me.UltraLabel18.Location = New System.Drawing.Point(32, 3)
        Me.UltraLabel18.MaximumSize = New System.Drawing.Size(440, 0)
        Me.UltraLabel18.MinimumSize = New System.Drawing.Size(420, 0)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(420, 14)
        Me.UltraLabel18.TabIndex = 11
        Me.UltraLabel18.Text = "Schriftverkehrarchivierung"
        Me.UltraLabel18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'L8
        '
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.L8.Appearance = Appearance33
        Me.L8.AutoSize = True
        Me.L8.ImageList = Me.ImageList1
        Me.L8.Location = New System.Drawing.Point(3, 3)
        Me.L8.Name = "L8"
        Me.L8.Padding = New System.Drawing.Size(5, 0)
        Me.L8.Size = New System.Drawing.Size(10, 0)
        Me.L8.TabIndex = 10
        Me.L8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel14
        '
        Me.Panel14.AutoSize = True
        Me.Panel14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel14.Controls.Add(Me.UltraLabel14)
        Me.Panel14.Controls.Add(Me.L9)
        Me.Panel14.Location = New System.Drawing.Point(45, 314)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(455, 20)
        Me.Panel14.TabIndex = 19
        '
        'UltraLabel14
        '
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel14.Appearance = Appearance28
        Me.UltraLabel14.AutoSize = True
        Me.UltraLabel14.ImageList = Me.ImageList1
        Me.UltraLabel14.Location = New System.Drawing.Point(32, 3)
        Me.UltraLabel14.MaximumSize = New System.Drawing.Size(440, 0)
        Me.UltraLabel14.MinimumSize = New System.Drawing.Size(420, 0)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(420, 14)
        Me.UltraLabel14.TabIndex = 11
        Me.UltraLabel14.Text = "Kassenbuch"
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'L9
        '
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Appearance29.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.L9.Appearance = Appearance29
        Me.L9.AutoSize = True
        Me.L9.ImageList = Me.ImageList1
        Me.L9.Location = New System.Drawing.Point(3, 3)
        Me.L9.Name = "L9"
        Me.L9.Padding = New System.Drawing.Size(5, 0)
        Me.L9.Size = New System.Drawing.Size(10, 0)
        Me.L9.TabIndex = 10
        Me.L9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel17
        '
        Me.Panel17.AutoSize = True
        Me.Panel17.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel17.Controls.Add(Me.UltraLabel20)
        Me.Panel17.Controls.Add(Me.L10)
        Me.Panel17.Location = New System.Drawing.Point(45, 342)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(400, 20)
        Me.Panel17.TabIndex = 22
        '
        'UltraLabel20
        '
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel20.Appearance = Appearance30
        Me.UltraLabel20.AutoSize = True
        Me.UltraLabel20.ImageList = Me.ImageList1
        Me.UltraLabel20.Location = New System.Drawing.Point(32, 3)
        Me.UltraLabel20.MaximumSize = New System.Drawing.Size(440, 0)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(365, 14)
        Me.UltraLabel20.TabIndex = 11
        Me.UltraLabel20.Text = "Datenbankanbindung netzwerkfähig mit bis zu 3 gleichzeitigen Zugriffen"
        Me.UltraLabel20.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'L10
        '
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Appearance31.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.L10.Appearance = Appearance31
        Me.L10.AutoSize = True
        Me.L10.ImageList = Me.ImageList1
        Me.L10.Location = New System.Drawing.Point(3, 3)
        Me.L10.Name = "L10"
        Me.L10.Padding = New System.Drawing.Size(5, 0)
        Me.L10.Size = New System.Drawing.Size(10, 0)
        Me.L10.TabIndex = 10
        Me.L10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel18
        '
        Me.Panel18.AutoSize = True
        Me.Panel18.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel18.Controls.Add(Me.UltraLabel22)
        Me.Panel18.Controls.Add(Me.L11)
        Me.Panel18.Location = New System.Drawing.Point(45, 370)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(442, 20)
        Me.Panel18.TabIndex = 23
        '
        'UltraLabel22
        '
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel22.Appearance = Appearance32
        Me.UltraLabel22.AutoSize = True
        Me.UltraLabel22.ImageList = Me.ImageList1
        Me.UltraLabel22.Location = New System.Drawing.Point(32, 3)
        Me.UltraLabel22.MaximumSize = New System.Drawing.Size(440, 0)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(407, 14)
        Me.UltraLabel22.TabIndex = 11
        Me.UltraLabel22.Text = "Optionale Anbindung an Datenbankserversystem mit nicht limitierter Zugriffszahl"
        Me.UltraLabel22.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'L11
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.L11.Appearance = Appearance6
        Me.L11.AutoSize = True
        Me.L11.ImageList = Me.ImageList1
        Me.L11.Location = New System.Drawing.Point(3, 3)
        Me.L11.Name = "L11"
        Me.L11.Padding = New System.Drawing.Size(5, 0)
        Me.L11.Size = New System.Drawing.Size(10, 0)
        Me.L11.TabIndex = 10
        Me.L11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.cmdClose)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 423)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 5, 8, 8)
        Me.Panel3.Size = New System.Drawing.Size(660, 37)
        Me.Panel3.TabIndex = 0
        '
        'cmdClose
        '
        Me.cmdClose.AutoSize = True
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(567, 5)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Padding = New System.Drawing.Size(8, 0)
        Me.cmdClose.Size = New System.Drawing.Size(85, 24)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "Schliessen"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraPanel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(660, 460)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.TextControl1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 38)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Panel5.Size = New System.Drawing.Size(660, 422)
        Me.Panel5.TabIndex = 6
        '
        'TextControl1
        '
        Me.TextControl1.BorderStyle = TXTextControl.BorderStyle.None
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.EditMode = TXTextControl.EditMode.ReadOnly
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl1.Location = New System.Drawing.Point(10, 0)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79
        Me.TextControl1.PageMargins.Left = 79
        Me.TextControl1.PageMargins.Right = 79
        Me.TextControl1.PageMargins.Top = 79
        Me.TextControl1.Size = New System.Drawing.Size(650, 422)
        Me.TextControl1.TabIndex = 5
        Me.TextControl1.ViewMode = TXTextControl.ViewMode.PageView
        Me.TextControl1.ZoomFactor = 80
        '
        'UltraPanel2
        '
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.Panel4)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(660, 38)
        Me.UltraPanel2.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.UltraTrackBar1)
        Me.Panel4.Controls.Add(Me.cmdPrint)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(392, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 5, 10, 0)
        Me.Panel4.Size = New System.Drawing.Size(268, 38)
        Me.Panel4.TabIndex = 5
        '
        'UltraTrackBar1
        '
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraTrackBar1.Appearance = Appearance5
        Me.UltraTrackBar1.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackBar1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackBar1.Location = New System.Drawing.Point(13, 8)
        Me.UltraTrackBar1.MaxValue = 250
        Me.UltraTrackBar1.MinValue = 40
        Me.UltraTrackBar1.Name = "UltraTrackBar1"
        Me.UltraTrackBar1.Size = New System.Drawing.Size(150, 23)
        Me.UltraTrackBar1.TabIndex = 2
        Me.UltraTrackBar1.Value = 80
        Me.UltraTrackBar1.ValueObject = CType(80, Object)
        Me.UltraTrackBar1.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Office2007
        '
        'cmdPrint
        '
        Me.cmdPrint.AutoSize = True
        Me.cmdPrint.Location = New System.Drawing.Point(188, 7)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Padding = New System.Drawing.Size(8, 0)
        Me.cmdPrint.Size = New System.Drawing.Size(72, 24)
        Me.cmdPrint.TabIndex = 1
        Me.cmdPrint.Text = "Drucken"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 115)
        Me.UltraTabControl1.MinTabWidth = 100
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.Panel3})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(664, 494)
        Me.UltraTabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.UltraTabControl1.TabIndex = 1
        Me.UltraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Features"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Releaseinformationen"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.TabStop = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.Panel3)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(660, 460)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LabelVersion)
        Me.Panel1.Controls.Add(Me.LabelEdition)
        Me.Panel1.Controls.Add(Me.LabelApplication)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(664, 115)
        Me.Panel1.TabIndex = 2
        '
        'LabelVersion
        '
        Appearance26.TextHAlignAsString = "Center"
        Me.LabelVersion.Appearance = Appearance26
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelVersion.Location = New System.Drawing.Point(187, 72)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Padding = New System.Drawing.Size(0, 2)
        Me.LabelVersion.Size = New System.Drawing.Size(290, 18)
        Me.LabelVersion.TabIndex = 6
        Me.LabelVersion.Text = "Version"
        Me.LabelVersion.UseAppStyling = False
        Me.LabelVersion.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelEdition
        '
        Appearance24.AlphaLevel = CType(180, Short)
        Appearance24.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance24.FontData.SizeInPoints = 12.0!
        Appearance24.TextHAlignAsString = "Center"
        Appearance24.TextVAlignAsString = "Middle"
        Me.LabelEdition.Appearance = Appearance24
        Me.LabelEdition.AutoSize = True
        Me.LabelEdition.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelEdition.Location = New System.Drawing.Point(187, 45)
        Me.LabelEdition.Name = "LabelEdition"
        Me.LabelEdition.Padding = New System.Drawing.Size(0, 3)
        Me.LabelEdition.Size = New System.Drawing.Size(290, 27)
        Me.LabelEdition.TabIndex = 7
        Me.LabelEdition.Text = "Enterprise Edition"
        Me.LabelEdition.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelApplication
        '
        Appearance25.AlphaLevel = CType(180, Short)
        Appearance25.FontData.SizeInPoints = 16.0!
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Bottom"
        Me.LabelApplication.Appearance = Appearance25
        Me.LabelApplication.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelApplication.Location = New System.Drawing.Point(187, 0)
        Me.LabelApplication.Name = "LabelApplication"
        Me.LabelApplication.Size = New System.Drawing.Size(290, 45)
        Me.LabelApplication.TabIndex = 4
        Me.LabelApplication.Text = "EuroMaster"
        Me.LabelApplication.UseAppStyling = False
        Me.LabelApplication.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.LabelCompetence)
        Me.Panel6.Controls.Add(Me.UltraPictureBox1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(0, 8, 0, 0)
        Me.Panel6.Size = New System.Drawing.Size(187, 115)
        Me.Panel6.TabIndex = 7
        '
        'LabelCompetence
        '
        Appearance23.AlphaLevel = CType(180, Short)
        Appearance23.TextHAlignAsString = "Center"
        Me.LabelCompetence.Appearance = Appearance23
        Me.LabelCompetence.AutoSize = True
        Me.LabelCompetence.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelCompetence.Location = New System.Drawing.Point(0, 45)
        Me.LabelCompetence.Name = "LabelCompetence"
        Me.LabelCompetence.Padding = New System.Drawing.Size(0, 8)
        Me.LabelCompetence.Size = New System.Drawing.Size(187, 30)
        Me.LabelCompetence.TabIndex = 6
        Me.LabelCompetence.Text = "Zaldato Cytarex"
        Me.LabelCompetence.UseAppStyling = False
        Me.LabelCompetence.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPictureBox1
        '
        Appearance27.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraPictureBox1.Appearance = Appearance27
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(0, 8)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(187, 37)
        Me.UltraPictureBox1.TabIndex = 5
        Me.UltraPictureBox1.UseAppStyling = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.LabelCytarex)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(477, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(187, 115)
        Me.Panel2.TabIndex = 3
        '
        'UltraLabel2
        '
        Appearance22.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.UltraLabel2.Appearance = Appearance22
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(20, 25)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(16, 16)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelCytarex
        '
        Appearance7.AlphaLevel = CType(180, Short)
        Me.LabelCytarex.Appearance = Appearance7
        Me.LabelCytarex.AutoSize = True
        Me.LabelCytarex.Location = New System.Drawing.Point(42, 27)
        Me.LabelCytarex.Name = "LabelCytarex"
        Me.LabelCytarex.Size = New System.Drawing.Size(73, 14)
        Me.LabelCytarex.TabIndex = 0
        Me.LabelCytarex.Text = "Zaldato Cytarex"
        Me.LabelCytarex.UseAppStyling = False
        Me.LabelCytarex.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedTop
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2007
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgAbout_Fill_Panel
        '
        '
        'dlgAbout_Fill_Panel.ClientArea
        '
        Me.dlgAbout_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.dlgAbout_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.dlgAbout_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgAbout_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgAbout_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgAbout_Fill_Panel.Name = "dlgAbout_Fill_Panel"
        Me.dlgAbout_Fill_Panel.Size = New System.Drawing.Size(664, 609)
        Me.dlgAbout_Fill_Panel.TabIndex = 0
        '
        '_dlgAbout_UltraFormManager_Dock_Area_Left
        '
        Me._dlgAbout_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgAbout_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgAbout_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgAbout_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgAbout_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgAbout_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgAbout_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgAbout_UltraFormManager_Dock_Area_Left.Name = "_dlgAbout_UltraFormManager_Dock_Area_Left"
        Me._dlgAbout_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 609)
        '
        '_dlgAbout_UltraFormManager_Dock_Area_Right
        '
        Me._dlgAbout_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgAbout_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgAbout_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgAbout_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgAbout_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgAbout_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgAbout_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(672, 28)
        Me._dlgAbout_UltraFormManager_Dock_Area_Right.Name = "_dlgAbout_UltraFormManager_Dock_Area_Right"
        Me._dlgAbout_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 609)
        '
        '_dlgAbout_UltraFormManager_Dock_Area_Top
        '
        Me._dlgAbout_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgAbout_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgAbout_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgAbout_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgAbout_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgAbout_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgAbout_UltraFormManager_Dock_Area_Top.Name = "_dlgAbout_UltraFormManager_Dock_Area_Top"
        Me._dlgAbout_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(680, 28)
        '
        '_dlgAbout_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgAbout_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgAbout_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgAbout_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgAbout_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgAbout_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgAbout_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgAbout_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 637)
        Me._dlgAbout_UltraFormManager_Dock_Area_Bottom.Name = "_dlgAbout_UltraFormManager_Dock_Area_Bottom"
        Me._dlgAbout_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(680, 8)
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.Panel7
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        Me.UltraFlowLayoutManager1.VerticalGap = 8
        '
        'dlgAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 645)
        Me.Controls.Add(Me.dlgAbout_Fill_Panel)
        Me.Controls.Add(Me._dlgAbout_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgAbout_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgAbout_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgAbout_UltraFormManager_Dock_Area_Bottom)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgAbout"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Programminformation"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.PanelGlas.ResumeLayout(False)
        Me.PanelGlas.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgAbout_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgAbout_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgAbout_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgAbout_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgAbout_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgAbout_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgAbout_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelCytarex As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents LabelApplication As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelVersion As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraTrackBar1 As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents LabelEdition As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents L1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents L2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents L11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents L10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents L8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents L6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents L9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PanelGlas As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents L5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents L3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents L4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents L7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelCompetence As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
