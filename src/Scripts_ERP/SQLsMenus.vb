' Builds the ordered list of SQL statements that makes the menu tables match the menu types,
' subtypes and menus defined in code. Type and subtype data are read by reflection from the
' ParametrosAttribute on each enum member, and menus come from CarregaMenu. CarregaQuerySQL first
' deletes database rows whose codes are no longer defined, then emits one update-or-insert
' statement per type, subtype and menu, in that order. Types go before subtypes and subtypes
' before menus, so each statement's referenced codes are already written by earlier statements.
' The caller must run the statements in list order.
Imports System.Reflection
Imports AtualizacaoDataBase.Enumerados
Imports AtualizacaoDataBase.Enumerados.ModuloMenuEnum

Namespace Scripts_ERP
Partial Public Class SQLsMenus

#Region "SQL"
    Friend Function CarregaQuerySQL() As List(Of String)


        ' All three lists are loaded up front because the cleanup statements need every defined
        ' code before any upsert is added.
        Dim listaMenuTipo As List(Of Entidades.MenuTipo) = CarregaMenuTipo()
        Dim listaMenuSubTipo As List(Of Entidades.MenuSubTipo) = CarregaMenuSubTipo()
        Dim listaMenus As List(Of Entidades.Menu) = CarregaMenu()

        Dim SQL As String
        ' Dependent rows in TAB_UsuariosMenu, TAB_UsuariosAcessos and TAB_Acessos are removed
        ' before TAB_Menu, and subtype references are set to null before TAB_MenuSubTipo is
        ' purged, so no row is left pointing at a deleted code. Menu codes of 1000000 and above
        ' are never touched by these deletes.
        Dim listaQuerySQL As New List(Of String) From {
            " Delete From TAB_UsuariosMenu Where CodMenu not in (" & String.Join(",", listaMenus.Select(Function(x) x.Cod)) & ") and CodMenu < 1000000 ",
            " Delete From TAB_UsuariosAcessos Where CodMenu not in (" & String.Join(",", listaMenus.Select(Function(x) x.Cod)) & ") and CodMenu < 1000000 ",
            " Delete From TAB_Acessos Where CodMenu not in (" & String.Join(",", listaMenus.Select(Function(x) x.Cod)) & ") and CodMenu < 1000000 ",
            " Delete From TAB_Menu Where Cod not in (" & String.Join(",", listaMenus.Select(Function(x) x.Cod)) & ") and Cod < 1000000 ",
            " Update TAB_Menu Set CodMenuSubTipo = null Where CodMenuSubTipo not in (" & String.Join(",", listaMenuSubTipo.Select(Function(x) x.Cod)) & ") ",
            " Delete From TAB_MenuSubTipo Where Cod not in (" & String.Join(",", listaMenuSubTipo.Select(Function(x) x.Cod)) & ") ",
            " Delete From TAB_MenuTipo Where Cod not in (" & String.Join(",", listaMenuTipo.Select(Function(x) x.Cod)) & ") "
        }

        ' Each statement is a single IF EXISTS ... UPDATE ... ELSE INSERT block, so rerunning the
        ' list updates rows instead of duplicating them. IIf turns the Boolean into 1 or 0 for the
        ' bit column.
        For Each tipos In listaMenuTipo
            SQL = " IF EXISTS (SELECT 1 FROM TAB_MenuTipo WHERE Cod = " & tipos.Cod & ") "
            SQL &= String.Format(" UPDATE TAB_MenuTipo Set Descricao = '{0}', Ordem = {1}, Ativo = {2}, Icone = '{3}', Cor = '{4}' Where Cod = {5}; ",
                                  tipos.Descricao, tipos.Ordem, IIf(tipos.Ativo, 1, 0), tipos.Icone, tipos.Cor, tipos.Cod)
            SQL &= " ELSE "
            SQL &= String.Format(" INSERT INTO TAB_MenuTipo (Cod, Descricao, Ordem, Ativo, Icone, Cor) Values ({0}, '{1}', {2}, {3}, '{4}', '{5}'); ",
                                  tipos.Cod, tipos.Descricao, tipos.Ordem, IIf(tipos.Ativo, 1, 0), tipos.Icone, tipos.Cor)
            listaQuerySQL.Add(SQL)
        Next

        For Each SubTipos In listaMenuSubTipo
            SQL = " IF EXISTS (SELECT 1 FROM TAB_MenuSubTipo WHERE Cod = " & SubTipos.Cod & ") "
            ' The parent type is stored as the numeric code that EnumHelper reads from the
            ' subtype's MenuTipo enum value.
            SQL &= String.Format(" UPDATE TAB_MenuSubTipo Set Descricao = '{0}', Ordem = {1}, Ativo = {2}, CodMenuTipo = {3}, Icone = '{4}' Where Cod = {5}; ",
                                  SubTipos.Descricao, SubTipos.Ordem, IIf(SubTipos.Ativo, 1, 0), Enumerados.EnumHelper.RetornaCodDoEnumerado(SubTipos.MenuTipo, GetType(MenuTipoEnum.MenuTipo)), SubTipos.Icone, SubTipos.Cod)
            SQL &= " ELSE "
            SQL &= String.Format(" INSERT INTO TAB_MenuSubTipo (Cod, Descricao, Ordem, Ativo, CodMenuTipo, Icone) VALUES ({0}, '{1}', {2}, {3}, {4}, '{5}');",
                                  SubTipos.Cod, SubTipos.Descricao, SubTipos.Ordem, IIf(SubTipos.Ativo, 1, 0), Enumerados.EnumHelper.RetornaCodDoEnumerado(SubTipos.MenuTipo, GetType(MenuTipoEnum.MenuTipo)), SubTipos.Icone)
            listaQuerySQL.Add(SQL)
        Next

        Dim menuSubTipo As String
        For Each menu In listaMenus
            ' A subtype code of 0 means the menu has no subtype, so the literal text null is put
            ' into the SQL. Any other code, for example 12, is written as the number 12.
            If Enumerados.EnumHelper.RetornaCodDoEnumerado(menu.MenuSubTipo, GetType(MenuSubTipoEnum.MenuSubTipo)) = 0 Then
                menuSubTipo = "null"
            Else
                menuSubTipo = Enumerados.EnumHelper.RetornaCodDoEnumerado(menu.MenuSubTipo, GetType(MenuSubTipoEnum.MenuSubTipo)).ToString
            End If

            ' For a menu with Cod 5, the statement updates the existing row with Cod 5 if there is
            ' one, and otherwise inserts it with Cod 5.
            SQL = " IF EXISTS (SELECT 1 FROM TAB_Menu WHERE Cod = " & menu.Cod & ") "
            SQL &= String.Format(" UPDATE TAB_Menu Set CodMenuTipo = {0}, CodMenuSubTipo = {1}, Descricao = '{2}', PaginaChamar = '{3}', ToolTipTop = '{4}', Ativo = {5}, Visivel = {6}, Ordem = {7}, Icone = '{8}', CodMenuSelecionar = {9}, Imagem = '{10}', Mosaico = {11} Where Cod = {12}; ",
                                   Enumerados.EnumHelper.RetornaCodDoEnumerado(menu.MenuTipo, GetType(MenuTipoEnum.MenuTipo)), menuSubTipo, menu.Descricao, menu.PaginaChamar, menu.ToolTipTop, IIf(menu.Ativo, 1, 0), IIf(menu.Visivel, 1, 0), menu.Ordem, menu.Icone, menu.CodMenuSelecionar, menu.Imagem, IIf(menu.Mosaico, 1, 0), menu.Cod)

            SQL &= " ELSE "
            ' The INSERT column list is in a different order from the UPDATE, so the VALUES
            ' placeholders are numbered to match this list.
            SQL &= " INSERT INTO TAB_Menu (Cod, CodMenuSelecionar, CodMenuTipo, CodMenuSubTipo, Descricao, PaginaChamar, ToolTipTop, Ativo, Visivel, Ordem, Icone, Imagem, Mosaico) "
            SQL &= String.Format(" VALUES ({0}, {1}, {2}, {3}, '{4}', '{5}', '{6}', {7}, {8}, {9}, '{10}', '{11}', {12}) ",
                         menu.Cod, menu.CodMenuSelecionar, Enumerados.EnumHelper.RetornaCodDoEnumerado(menu.MenuTipo, GetType(MenuTipoEnum.MenuTipo)), menuSubTipo, menu.Descricao, menu.PaginaChamar, menu.ToolTipTop, IIf(menu.Ativo, 1, 0), IIf(menu.Visivel, 1, 0), menu.Ordem, menu.Icone, menu.Imagem, IIf(menu.Mosaico, 1, 0))
            listaQuerySQL.Add(SQL)
        Next

        ' Runs last to remove user-menu links to any menu that is still not in TAB_Menu after the
        ' upserts, including menus at or above 1000000.
        listaQuerySQL.Add(" Delete From TAB_UsuariosMenu Where CodMenu not in (Select Cod From TAB_Menu) ")

        Return listaQuerySQL
    End Function

    Private Function CarregaMenuTipo() As List(Of Entidades.MenuTipo)
        Dim ListaMenuTipo As New List(Of Entidades.MenuTipo)
        Dim Menu As Entidades.MenuTipo
        Dim Atributo As Object

        ' Public static fields of an enum are exactly its members. Each member is expected to
        ' carry a ParametrosAttribute, because Atributo(0) is read without a check.
        For Each field As FieldInfo In GetType(MenuTipoEnum.MenuTipo).GetFields(BindingFlags.Public Or BindingFlags.Static Or BindingFlags.GetField)
            Atributo = field.GetCustomAttributes(GetType(ParametrosAttribute), True)

            Menu = New Entidades.MenuTipo()
            ' Ativo is not set here, so it keeps the default of Entidades.MenuTipo when upserted.
            Menu.Cod = CType(Atributo(0), ParametrosAttribute).Cod
            Menu.Descricao = CType(Atributo(0), ParametrosAttribute).Name
            Menu.Ordem = CType(Atributo(0), ParametrosAttribute).Order
            Menu.Icone = CType(Atributo(0), ParametrosAttribute).Icon
            Menu.Cor = CType(Atributo(0), ParametrosAttribute).Color
            ListaMenuTipo.Add(Menu)
        Next

        Return ListaMenuTipo
    End Function

    Private Function CarregaMenuSubTipo() As List(Of Entidades.MenuSubTipo)
        Dim ListaMenuSubTipo As New List(Of Entidades.MenuSubTipo)
        Dim Menu As Entidades.MenuSubTipo
        Dim Atributo As Object

        For Each field As FieldInfo In GetType(MenuSubTipoEnum.MenuSubTipo).GetFields(BindingFlags.Public Or BindingFlags.Static Or BindingFlags.GetField)
            Atributo = field.GetCustomAttributes(GetType(ParametrosAttribute), True)

            ' Members with code 0 are skipped, so no subtype row with code 0 is ever written. This
            ' pairs with the null mapping used for menus.
            If CType(Atributo(0), ParametrosAttribute).Cod = 0 Then
                Continue For
            End If

            Menu = New Entidades.MenuSubTipo()
            Menu.Cod = CType(Atributo(0), ParametrosAttribute).Cod
            Menu.Descricao = CType(Atributo(0), ParametrosAttribute).Name
            Menu.Ordem = CType(Atributo(0), ParametrosAttribute).Order
            Menu.Icone = CType(Atributo(0), ParametrosAttribute).Icon
            ' TipoMenu keeps the enum value. CarregaQuerySQL turns it into a numeric code only
            ' when building the SQL.
            Menu.MenuTipo = CType(Atributo(0), ParametrosAttribute).TipoMenu
            ListaMenuSubTipo.Add(Menu)
        Next

        Return ListaMenuSubTipo
    End Function

    ''' <summary>
    ''' Makes one ModuloMenus per list argument, in argument order, and copies that list's items
    ''' into its Modulos collection.
    ''' </summary>
    Private Function AdicionarModulos(ParamArray modulos As List(Of ModuloMenu)()) As List(Of Entidades.ModuloMenus)
        Dim listamodulos As New List(Of Entidades.ModuloMenus)

        For Each moduloLista In modulos
            Dim moduloMenus As New Entidades.ModuloMenus()

            For Each moduloItem In moduloLista
                moduloMenus.Modulos.Add(moduloItem)
            Next

            listamodulos.Add(moduloMenus)
        Next

        Return listamodulos
    End Function
#End Region

End Class
End Namespace
