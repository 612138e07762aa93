' Holds two public Doubles, Brutto and MWST, as a value type.
Namespace ARF

    Public Structure InvoiceSumZEARF
        Dim Brutto As Double
        Dim MWST As Double
    End Structure

End Namespace
