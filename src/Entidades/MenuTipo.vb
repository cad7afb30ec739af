Namespace Entidades
''' <summary>
''' One row of TAB_MenuTipo, filled by SQLsMenus.CarregaMenuTipo from a MenuTipo member.
''' </summary>
Public Class MenuTipo
    Public Property Cod As Integer
    Public Property Descricao As String
    Public Property Ordem As Integer
    Public Property Ativo As Boolean = True
    Public Property Icone As String
    Public Property Cor As String
End Class
End Namespace
