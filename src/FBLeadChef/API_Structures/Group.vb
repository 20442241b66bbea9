' Holds a group's identifier and name as two string properties.
Namespace FBLeadChef.API_Structures
Public Class Group
    Property Id As String
    Property Name As String
End Class
End Namespace
