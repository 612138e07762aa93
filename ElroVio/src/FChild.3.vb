Option Explicit On


Imports SDSLC
Imports Infragistics.Win.UltraWinListView
Imports TXTextControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class FChild
    Inherits System.Windows.Forms.Form

    '---- Drucke (Verschnitt, Pick Up Folie)


    '------------ Kopf-Fusstext (TAB)


    '----------------- Einzelposition


    '---------------- Zoom


    '---------------- Pop Massinfo

    '----- AutoPos

    '--- TextControls 

End Class
