''' <summary>
''' Decides whether an article type index denotes insulating glass; if the check throws, the
''' exception message goes to Stg.sdsMessage titled "StLB-Artikel" and the answer is False.
''' </summary>
Public Class clsStLB
''' <summary>
''' The check compares against the literal 1, so Isolierglas must keep the value 1 for the function
''' to stay correct.
''' </summary>
Enum typStLBZ661Artikel
    Einfachglas = 0
    Isolierglas = 1
    Kombination = 2
End Enum
Public Function checkIstIsolierglas(ByVal TypenIndex As Integer) As Boolean
    Try

        ' Only index 1 (Isolierglas) counts. Kombination (2) returns False.
        Return (TypenIndex = 1)
    Catch ex As Exception
        Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "StLB-Artikel")
        Return False
    End Try

End Function

End Class
