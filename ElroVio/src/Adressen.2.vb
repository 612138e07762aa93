' Sets up the form through the designer routine, holds a loading flag, contact grid columns and a
' merge id, and frees the designer components on disposal.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win

Partial Public Class Adressen
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private isLoading As Boolean = True

    ' Variablen für den Adressstamm
    Dim contactListColumns As New SGrid.GridColsContacts

    ' Für Grid-Export

    Dim MergeKLID As Long = 0

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The designer container may be Nothing, so it is checked before disposing.
            If components IsNot Nothing Then components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
