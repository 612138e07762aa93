''' <summary>
''' Die Liste, die das Mahnwesen zeigt: offene Posten, Mahnvorschläge oder angehaltene Mahnungen.
''' </summary>
Public Enum TypeDemandListing
    OP = 0
    MV = 1
    Stopped = 2
End Enum
