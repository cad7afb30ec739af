Namespace Scripts_ERP
''' <summary>
''' Checks the order of the CarregaQuerySQL script and the private AdicionarModulos, which it
''' reaches by reflection.
''' </summary>
Public Class SQLsMenusTestes

    <Fact>
    Public Sub CarregaQuerySQL_EscreveLimpezaTiposSubTiposEMenusNaOrdem()
        Dim lista As List(Of String) = New SQLsMenus().CarregaQuerySQL()
        ' The menu statements sit between 7 cleanup lines, 25 MenuTipo statements, 71 MenuSubTipo
        ' statements and the closing TAB_UsuariosMenu delete. Five menus give 109 lines, which
        ' leaves 109 - 104 = 5.
        Dim menus As List(Of String) = lista.Skip(7 + 25 + 71).Take(lista.Count - 7 - 25 - 71 - 1).ToList()

        Assert.All(lista.Take(7), Sub(s) Assert.Matches("^ (Delete From|Update) TAB_\w+ ", s))
        Assert.All(lista.Skip(7).Take(25), Sub(s) Assert.StartsWith(" IF EXISTS (SELECT 1 FROM TAB_MenuTipo WHERE", s))
        Assert.All(lista.Skip(7 + 25).Take(71), Sub(s) Assert.StartsWith(" IF EXISTS (SELECT 1 FROM TAB_MenuSubTipo WHERE", s))
        Assert.NotEmpty(menus)
        Assert.All(menus, Sub(s) Assert.StartsWith(" IF EXISTS (SELECT 1 FROM TAB_Menu WHERE", s))
        Assert.Equal(" Delete From TAB_UsuariosMenu Where CodMenu not in (Select Cod From TAB_Menu) ", lista.Last())

        ' CodMenuTipo must be 4 here, the Cod of the Parametros attribute and not the member's
        ' value.
        Assert.Contains("CodMenuTipo = 4,", lista.Single(Function(s) s.StartsWith(" IF EXISTS (SELECT 1 FROM TAB_MenuSubTipo WHERE Cod = 17)")))
        Assert.Contains("Cor = ''", lista.Single(Function(s) s.StartsWith(" IF EXISTS (SELECT 1 FROM TAB_MenuTipo WHERE Cod = 1)")))
        Assert.Contains(menus, Function(s) s.Contains("CodMenuSubTipo = null,"))

        Dim cods = menus.Select(Function(s) Text.RegularExpressions.Regex.Match(s, "WHERE Cod = (\d+)\)").Groups(1).Value)
        ' The fourth cleanup line must list every menu Cod in script order.
        Assert.Equal(" Delete From TAB_Menu Where Cod not in (" & String.Join(",", cods) & ") and Cod < 1000000 ", lista(3))
    End Sub

    <Fact>
    Public Sub AdicionarModulos_DaUmaEntradaPorListaNaOrdemDosArgumentos()
        ' The method is private, so it is found only with the NonPublic and Instance flags.
        Dim metodo = GetType(SQLsMenus).GetMethod("AdicionarModulos", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim listas As List(Of ModuloMenu)() = {
            New List(Of ModuloMenu) From {ModuloMenu.Comercial, ModuloMenu.Financeiro},
            New List(Of ModuloMenu),
            New List(Of ModuloMenu) From {ModuloMenu.Estoques}
        }

        ' listas is wrapped as the one argument, so all three lists arrive together.
        Dim resultado = CType(metodo.Invoke(New SQLsMenus(), New Object() {listas}), List(Of Entidades.ModuloMenus))

        Assert.Equal(3, resultado.Count)
        Assert.Equal(listas(0), resultado(0).Modulos)
        ' An empty list still gets its own entry, which keeps positions aligned with the
        ' arguments.
        Assert.Empty(resultado(1).Modulos)
        Assert.Equal(listas(2), resultado(2).Modulos)
    End Sub

End Class
End Namespace
