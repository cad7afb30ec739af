Namespace Entidades
''' <summary>
''' One row of TAB_MenuSubTipo, filled by SQLsMenus.CarregaMenuSubTipo from a MenuSubTipo member.
''' </summary>
Public Class MenuSubTipo
    Public Property Cod As Integer
    Public Property Descricao As String
    Public Property Ordem As Integer
    Public Property Ativo As Boolean = True
    Public Property Icone As String
    Public Property MenuTipo As Enumerados.MenuTipoEnum.MenuTipo
End Class
End Namespace
