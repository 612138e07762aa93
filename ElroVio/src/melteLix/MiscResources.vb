' Holds character code 34, the double quote; HideModuleName keeps the module name out of
' IntelliSense.
Namespace melteLix
<HideModuleName()>
Public Module MiscResources

    Public Const ChrAnführungszeichen As Integer = 34
End Module
End Namespace
