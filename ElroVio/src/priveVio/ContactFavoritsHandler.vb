' Shows a list of contact profile controls in a panel, built from a DataView, and tracks which one
' the user last activated. LoadGroupFavorits empties the panel through Clear and then adds one
' docked profile per row, wiring each one's Activate and Remove events to this class. Activation
' stores the profile in ActiveContact and calls LeaveFocus on the previous one. Any Remove request
' goes to RemoveFavorits. That method works on ActiveContact, asks for confirmation, raises
' RemoveContact with the ID, then detaches and disposes the control. Errors are shown through
' Stg.sdsMessage and are not rethrown.
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Drawing


Namespace priveVio
''' <summary>
''' Handler zur Verwaltung von Kontakt-Gruppen als Favoriten
''' </summary>
    Public Class ContactFavoritsHandler
        ''' <summary>
        ''' Holds the panel given to the constructor; every profile control is added to and removed
        ''' from its ClientArea.
        ''' </summary>
        Private P As Infragistics.Win.Misc.UltraPanel
        ''' <summary>
        ''' The profile activated last; RemoveFavorits acts only on this one, and Clear resets it to
        ''' Nothing.
        ''' </summary>
        Private ActiveContact As sdsContactConnectionProfile = Nothing
        ''' <summary>
        ''' Carries the ContactID of the removed profile; it fires while the control is still in the
        ''' panel, before it is detached and disposed.
        ''' </summary>
        Public Event RemoveContact(ByVal ID As Int64)

        ''' <summary>
        ''' Initialisiert die Klasse mit dem Presentationcontainer
        ''' </summary>
        ''' <param name="PresentationPanel">Presentationcontainer vom Type Infragistics.Win.Misc.UltraPanel</param>
        Public Sub New(ByVal PresentationPanel As Infragistics.Win.Misc.UltraPanel)
            Try
                P = PresentationPanel
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Fügt ein Favoritenübersicht hinzu
        ''' </summary>
        ''' <param name="FavoritList">Kontaktliste als Systemabbild</param>
        Public Overloads Sub LoadGroupFavorits(ByVal FavoritList As DataView)
            Try
                ' Clearing first makes a reload replace the list instead of appending to it, and
                ' drops any stale ActiveContact.
                Me.Clear()
                If FavoritList.Count > 0 Then
                    Dim X As Int32
                    Dim contactProfile As sdsContactConnectionProfile
                    For X = 0 To FavoritList.Count - 1
                        contactProfile = New sdsContactConnectionProfile
                        With contactProfile
                            ' A "cid" value that CLng cannot convert, such as DBNull, throws; the
                            ' catch then ends the loop, and rows added so far stay in the panel.
                            .ContactID = CLng(FavoritList.Item(X).Item("cid"))
                            .Dock = System.Windows.Forms.DockStyle.Top
                            .AutoSize = True
                            .AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
                            .BackColor = Color.White
                        End With
                        P.ClientArea.Controls.Add(contactProfile)
                        ' With DockStyle.Top, the control at the front of the z-order docks last,
                        ' so each new row sits below the previous ones and rows appear in DataView
                        ' order.
                        contactProfile.BringToFront()
                        'Events
                        AddHandler contactProfile.Activate, AddressOf ContactProfile_Activate
                        AddHandler contactProfile.Remove, AddressOf ContactProfile_Remove
                    Next
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Verwirft die Ansicht
        ''' </summary>
        Public Overloads Sub Clear()
            Try
                Me.ActiveContact = Nothing
                Dim CA As Infragistics.Win.Misc.UltraPanelClientArea = P.ClientArea
                Dim ctrl As sdsContactConnectionProfile
                ' Always takes item 0 until the collection is empty; the CType assumes every child
                ' is a profile control, and any other control type throws and stops the clear.
                Do While CA.Controls.Count > 0
                    ctrl = CType(CA.Controls.Item(0), sdsContactConnectionProfile)
                    'Event lösen
                    RemoveHandler ctrl.Activate, AddressOf ContactProfile_Activate
                    ' Handlers are detached before Dispose so the disposed control keeps no
                    ' reference to this handler.
                    RemoveHandler ctrl.Remove, AddressOf ContactProfile_Remove
                    CA.Controls.Remove(ctrl)
                    ctrl.Dispose()
                Loop
                CA = Nothing
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Event : Fokusübergabe
        ''' übergibt das Fokus an das angebundene Window
        ''' </summary>
        ''' <param name="sender">Kontaktcontainer</param>
        ''' <param name="e">Event</param>
        Public Sub ContactProfile_Activate(ByVal sender As sdsContactConnectionProfile, ByVal e As System.EventArgs)
            Try
                If Not IsNothing(Me.ActiveContact) Then
                    ' Re-activating the same profile skips LeaveFocus, so it keeps its focus
                    ' state.
                    If Me.ActiveContact IsNot sender Then Me.ActiveContact.LeaveFocus()
                End If
                Me.ActiveContact = sender
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Sub
        ''' <summary>
        ''' Entfernen der Kontaktübersicht
        ''' </summary>
        ''' <param name="sender">Kontaktcontainer</param>
        ''' <param name="e">Event</param>
        Private Sub ContactProfile_Remove(ByVal sender As sdsContactConnectionProfile, ByVal e As System.EventArgs)
            Try
                ' The sender is ignored: the active profile is removed, which may be a different
                ' row from the one whose Remove fired.
                Me.RemoveFavorits()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Sub
        ''' <summary>
        ''' Entfernt die Kontaktübersicht aus dem Presentationcontainer
        ''' Event : RemoveContact
        ''' </summary>
        Public Sub RemoveFavorits()
            Try
                ' With no active row there is nothing to remove, so only a hint is shown.
                If IsNothing(Me.ActiveContact) Then
                    Stg.sdsMessage("Bitte aktivieren Sie die Favoritenzeile, die Sie entfernen möchten, indem Sie auf dem Namen klicken.")
                Else
                    If Stg.sdsMessage("Möchten Sie '" & Me.ActiveContact.cmdContact.Text & "' jetzt entfernen?", MsgBoxStyle.OkCancel) = System.Windows.Forms.DialogResult.OK Then
                        'Event verarbeiten
                        RaiseEvent RemoveContact(Me.ActiveContact.ContactID)
                        'Entfernen
                        RemoveHandler Me.ActiveContact.Activate, AddressOf ContactProfile_Activate
                        RemoveHandler Me.ActiveContact.Remove, AddressOf ContactProfile_Remove
                        P.ClientArea.Controls.Remove(Me.ActiveContact)
                        Me.ActiveContact.Dispose()
                        Me.ActiveContact = Nothing
                    End If
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Sub

    End Class
End Namespace
