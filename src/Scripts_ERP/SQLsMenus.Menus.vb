Namespace Scripts_ERP
Partial Public Class SQLsMenus

    ''' <summary>
    ''' The menus defined in code. Each Cod is unique and below 1000000, and each MenuSubTipo but
    ''' SemTipoMenuSub sits under the menu's own MenuTipo.
    ''' </summary>
    Private Function CarregaMenu() As List(Of Entidades.Menu)
        ' Each entry becomes one TAB_Menu statement, and every Cod here is listed in the cleanup
        ' Delete, so removing an entry deletes that row on the next run, while rows with a Cod of
        ' 1000000 or more are kept. Ordem 1 and 2 order Pedidos and Pedido within their shared
        ' subtype. Cod 3 is hidden and names Cod 2 in CodMenuSelecionar. Cod 1 passes two module
        ' lists to AdicionarModulos, giving two ModuloMenus entries, and the others pass one. Cod
        ' 5 alone uses SemTipoMenuSub, which the test's CodMenuSubTipo = null check needs.
        Return New List(Of Entidades.Menu) From {
            New Entidades.Menu With {.Cod = 1, .MenuTipo = MenuTipoEnum.MenuTipo.Cadastros, .MenuSubTipo = MenuSubTipoEnum.MenuSubTipo.Cadastro_Clientes,
                .Descricao = "Clientes", .PaginaChamar = "CadastroClientes.aspx", .ToolTipTop = "Cadastro de clientes", .Ordem = 1, .Icone = "fa-regular fa-user-tie",
                .Modulos = AdicionarModulos(New List(Of ModuloMenu) From {ModuloMenu.Basico}, New List(Of ModuloMenu) From {ModuloMenu.Comercial, ModuloMenu.Financeiro})},
            New Entidades.Menu With {.Cod = 2, .MenuTipo = MenuTipoEnum.MenuTipo.Comercial, .MenuSubTipo = MenuSubTipoEnum.MenuSubTipo.Pedidos,
                .Descricao = "Pedidos", .PaginaChamar = "Pedidos.aspx", .ToolTipTop = "Pedidos de venda", .Ordem = 1, .Icone = "fa-regular fa-clipboard-list",
                .Modulos = AdicionarModulos(New List(Of ModuloMenu) From {ModuloMenu.Comercial})},
            New Entidades.Menu With {.Cod = 3, .CodMenuSelecionar = 2, .MenuTipo = MenuTipoEnum.MenuTipo.Comercial, .MenuSubTipo = MenuSubTipoEnum.MenuSubTipo.Pedidos,
                .Descricao = "Pedido", .PaginaChamar = "Pedido.aspx", .ToolTipTop = "Pedido de venda", .Visivel = False, .Ordem = 2, .Icone = "fa-regular fa-file-lines",
                .Modulos = AdicionarModulos(New List(Of ModuloMenu) From {ModuloMenu.Comercial})},
            New Entidades.Menu With {.Cod = 4, .MenuTipo = MenuTipoEnum.MenuTipo.Estoques, .MenuSubTipo = MenuSubTipoEnum.MenuSubTipo.Relatorios_Estoque,
                .Descricao = "Posição de Estoque", .PaginaChamar = "RelatorioPosicaoEstoque.aspx", .ToolTipTop = "Posição de estoque por produto", .Ordem = 1, .Icone = "fa-regular fa-cubes",
                .Modulos = AdicionarModulos(New List(Of ModuloMenu) From {ModuloMenu.Estoques})},
            New Entidades.Menu With {.Cod = 5, .MenuTipo = MenuTipoEnum.MenuTipo.Configuracoes, .MenuSubTipo = MenuSubTipoEnum.MenuSubTipo.SemTipoMenuSub,
                .Descricao = "Usuários", .PaginaChamar = "Usuarios.aspx", .ToolTipTop = "Cadastro de usuários", .Ordem = 1, .Icone = "fa-regular fa-users",
                .Modulos = AdicionarModulos(New List(Of ModuloMenu) From {ModuloMenu.Basico})}
        }
    End Function

End Class
End Namespace
