' Builds a borderless-looking UltraLabel with white background, gray 10-point text centred both
' ways, whose German text tells the user that a new record has to be saved before it can be edited
' and asks for a click to save it. The two overloads set up the label the same way. The second
' puts a caller-supplied name in front of the text and switches AutoSize off. If anything fails
' during setup, the exception message goes to Stg.sdsMessage and the caller receives Nothing.
Namespace melteLix
Public Module ControlResources
    ''' <summary>
    ''' Returns a new label on each call, so each caller owns and places its own instance.
    ''' </summary>
    Public Function getLabelSaveToEdit() As Infragistics.Win.Misc.UltraLabel
        Try
            Dim uLbl As New Infragistics.Win.Misc.UltraLabel
            With uLbl
                ' Application styling and OS themes are turned off so that the Appearance values
                ' set below are what is drawn, not a theme's colours.
                .UseAppStyling = False
                .UseOsThemes = Infragistics.Win.DefaultableBoolean.False
                .Text = "Der neue Datensatz muss zuerst gespeichert werden. Klicken Sie hier, um die Angaben jetzt zu speichern."
            End With
            With uLbl.Appearance
                .BackColor = Color.White
                .FontData.SizeInPoints = 10
                .ForeColor = Color.Gray
                .TextHAlign = Infragistics.Win.HAlign.Center
                .TextVAlign = Infragistics.Win.VAlign.Middle
            End With

            Return uLbl
        Catch ex As Exception
            ' Callers must cope with a Nothing result, because the error is only shown to the user
            ' and no label is built.
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' With ObjectName "Kunde" the text becomes "Kunde: der neue Datensatz muss zuerst gespeichert
    ''' werden. …".
    ''' </summary>
    Public Function getLabelSaveToEdit(ByVal ObjectName As String) As Infragistics.Win.Misc.UltraLabel
        Try
            Dim uLbl As New Infragistics.Win.Misc.UltraLabel
            With uLbl
                ' With AutoSize off, the label keeps whatever size the caller gives it instead of
                ' shrinking to fit its text.
                .AutoSize = False
                .UseAppStyling = False
                .UseOsThemes = Infragistics.Win.DefaultableBoolean.False
                .Text = ObjectName & ": der neue Datensatz muss zuerst gespeichert werden. Klicken Sie hier, um die Angaben jetzt zu speichern."
            End With
            With uLbl.Appearance
                .BackColor = Color.White
                .FontData.SizeInPoints = 10
                .ForeColor = Color.Gray
                .TextHAlign = Infragistics.Win.HAlign.Center
                .TextVAlign = Infragistics.Win.VAlign.Middle
            End With

            Return uLbl
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function
End Module
End Namespace
