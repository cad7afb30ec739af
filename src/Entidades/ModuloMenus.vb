Namespace Entidades
''' <summary>
''' One list of modules of a menu, as built by SQLsMenus.AdicionarModulos.
''' </summary>
Public Class ModuloMenus
    Public Property Modulos As New List(Of Enumerados.ModuloMenuEnum.ModuloMenu)
End Class
End Namespace
