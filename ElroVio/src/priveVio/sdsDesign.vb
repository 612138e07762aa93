' Shared look-and-feel helpers for the forms. They provide public module colors, a two-way color
' choice, screen-dependent form sizing and two Infragistics Appearance subclasses whose
' constructors pick settings from a numeric style code. The tab appearance falls back to
' CFG.User.designStyleTabs when no code is given. Failures while sizing or building an appearance
' are reported through Stg.sdsMessage and are not thrown to the caller.
Imports Infragistics

Namespace priveVio
Module sdsDesign

    'Standardfarben
    Public colorHellblau As Color = Color.FromArgb(199, 223, 241)
    Public colorControlDark As Color = Color.FromArgb(172, 168, 153)
    Public colorControlLight As Color = Color.FromArgb(241, 239, 226)
    Public colorControl As Color = Color.FromArgb(236, 233, 216)
    Public colorControlLightLight As Color = Color.FromArgb(255, 252, 243)
    Public colorHellGrau As Color = Color.FromArgb(230, 230, 230)
    Public colorHellGrauLight As Color = Color.FromArgb(240, 240, 240)
    Public colorOffice2007BlackGrauLight As Color = Color.FromArgb(226, 232, 233)
    Public colorOffice2007BlackGrauLightLight As Color = Color.FromArgb(223, 228, 233)
    Public colorOffice2007BlackGrau As Color = Color.FromArgb(182, 189, 198)



    ''' <summary>
    ''' Returns the first fixed color when brutto is False, which is also the value when the
    ''' argument is omitted, and the second color when it is True.
    ''' </summary>
    Function color_BruttoNetto(Optional ByVal brutto As Boolean = False) As Color
        Try
            If brutto = False Then
                Return Color.FromArgb(218, 239, 217)
            Else
                Return Color.FromArgb(223, 239, 246)
            End If
        Catch ex As Exception
            Return Color.White
        End Try

    End Function
    'Sizing von Formularen
    Sub sizeFormular(ByVal F As Form)
        Try
            If Screen.PrimaryScreen.WorkingArea.Width > 1400 Then
                F.Size = New Size(1400, 850)
                F.WindowState = FormWindowState.Normal
            Else
                F.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formulargrösse einstellen")
        End Try
    End Sub
    ''' <summary>
    ''' Only the width is compared, so a DefaultSize of 1200x900 on a 1280x720 working area still
    ''' gives a Normal window of 1200x900, taller than the screen area.
    ''' </summary>
    Sub sizeFormular(ByVal F As Form, ByVal DefaultSize As Size)
        Try
            If Screen.PrimaryScreen.WorkingArea.Width > DefaultSize.Width Then
                F.Size = DefaultSize
                F.WindowState = FormWindowState.Normal
            Else
                F.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formulargrösse einstellen")
        End Try
    End Sub

    Class clsBottomTabAppearance
        Inherits Infragistics.Win.Appearance
        ''' <summary>
        ''' Any negative code, including the default -1, is replaced by the user's configured tab
        ''' style before the checks below.
        ''' </summary>
        Sub New(Optional ByVal ds As Long = -1)
            Try
                If ds < 0 Then ds = CFG.User.designStyleTabs
                'Mit Hintergrundbild
                If ds = 0 Then
                    ' Style 0 uses only a tiled background image; the Return skips the gradient
                    ' settings so they cannot mix with the image.
                    Me.ImageBackground = Stg.icoBackgroundStripes
                    Me.ImageBackgroundStyle = Win.ImageBackgroundStyle.Tiled
                    Return
                End If
                'Bloomberg
                If ds = 1 Then
                    Me.BackColor = Color.Honeydew
                    BackColor2 = Color.LightSteelBlue
                    Me.BackGradientStyle = Win.GradientStyle.Horizontal
                Else
                    Me.BackColor = Color.WhiteSmoke
                    BackColor2 = Color.Gainsboro
                    Me.BackGradientStyle = Win.GradientStyle.Vertical
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Design Infoleiste")
            End Try
        End Sub
    End Class

    Class clsNavigationButtonAppearance
        Inherits Infragistics.Win.Appearance
        ''' <summary>
        ''' The default 0 and any code other than 1 or 2 leave the appearance at its base defaults;
        ''' 1 sets only a solid back color without a gradient.
        ''' </summary>
        Sub New(Optional ByVal ds As Integer = 0)
            Try
                If ds = 1 Then
                    Me.BackColor = Color.LightSteelBlue
                Else
                    If ds = 2 Then
                        Me.BackColor = Color.WhiteSmoke
                        BackColor2 = Color.Gainsboro
                        Me.BackGradientStyle = Win.GradientStyle.Vertical
                    End If

                End If

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Design Navigationsschaltfläche")
            End Try
        End Sub
    End Class
End Module
End Namespace
