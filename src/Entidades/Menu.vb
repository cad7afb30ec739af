Namespace Entidades
''' <summary>
''' One row of TAB_Menu, as listed by SQLsMenus.CarregaMenu. CodMenuSelecionar is 0 where the
''' menu selects no other menu.
''' </summary>
Public Class Menu
    Public Property Cod As Integer
    Public Property CodMenuSelecionar As Integer
    Public Property MenuTipo As Enumerados.MenuTipoEnum.MenuTipo
    Public Property MenuSubTipo As Enumerados.MenuSubTipoEnum.MenuSubTipo
    Public Property Descricao As String
    Public Property PaginaChamar As String
    Public Property ToolTipTop As String
    Public Property Ativo As Boolean = True
    Public Property Visivel As Boolean = True
    Public Property Ordem As Integer
    Public Property Icone As String
    Public Property Imagem As String
    Public Property Mosaico As Boolean
    Public Property Modulos As List(Of ModuloMenus)
End Class
End Namespace
