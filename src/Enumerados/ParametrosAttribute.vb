' Holds optional per-member menu metadata; properties a use site doesn't name keep their type
' defaults.
Namespace Enumerados
Friend NotInheritable Class ParametrosAttribute
    Inherits Attribute

    Public Property Cod As Integer
    Public Property Name As String
    Public Property Order As Integer
    Public Property TipoMenu As MenuTipoEnum.MenuTipo
    Public Property Icon As String
    Public Property Color As String
End Class
End Namespace
