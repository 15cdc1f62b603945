' Numbers the permissions for health identifier service operations; it defines one lookup
' permission.
Namespace vellaLix.UI
Public Enum HIServicePermissions As Integer
    Lookup_Individual_Health_Identifier = 1030
End Enum
End Namespace
