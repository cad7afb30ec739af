Namespace Enumerados
''' <summary>
''' The modules that a menu belongs to, as named in SQLsMenus.CarregaMenu.
''' </summary>
Public Class ModuloMenuEnum
    Public Enum ModuloMenu
        Basico = 0
        Comercial = 1
        Estoques = 2
        Financeiro = 3
    End Enum
End Class
End Namespace
