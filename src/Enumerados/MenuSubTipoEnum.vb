' Lists second-level menu entries as a nested enum. Each member carries a Parametros attribute
' with a numeric code, a display name, a sort order, a parent MenuTipo group and an icon class
' string. The parent link comes only from each attribute's TipoMenu, not from the block the member
' sits in. The enum's own integer values run 0 to 71 in declaration order and are independent of
' Cod. Six MenuTipo groups (Graos, Indicadores, CRMNEW, Postos, SIGEP, AssinaturaEletronica) are
' never named by any TipoMenu here.
Namespace Enumerados
''' <summary>
''' The class only acts as a container, so callers write MenuSubTipoEnum.MenuSubTipo, the same way
''' the attributes below reach MenuTipoEnum.MenuTipo.
''' </summary>
Public Class MenuSubTipoEnum
    ''' <summary>
    ''' Cod values are distinct across all 72 members, but Name repeats: "Relatórios" appears under
    ''' eleven groups, and "Cadastros", "Fiscal", "Contratos" and "Preços" also recur. Name alone
    ''' therefore does not identify an entry, and a new member needs an unused Cod plus the next
    ''' integer value.
    ''' </summary>
    Public Enum MenuSubTipo
        ''' <summary>
        ''' Cod:=00 is just 0. This member sets no TipoMenu and no Icon, so TipoMenu reads back as
        ''' the enum default 0, which is MenuTipo.Cadastros, and Icon stays Nothing. Anything
        ''' grouping by TipoMenu would place it under Cadastros unless it excludes this member.
        ''' </summary>
        <Parametros(Cod:=00, Name:="Sem", Order:=0)> SemTipoMenuSub = 0

        ''' <summary>
        ''' Order ranks an entry within its parent group and may leave gaps: this block uses 1 to 4,
        ''' then jumps to 8, 9, 10 and 11 from Cadastro_ProducaoMRP on.
        ''' </summary>
        <Parametros(Cod:=97, Name:="Clientes", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Cadastros, Icon:="fa-regular fa-user-tie")> Cadastro_Clientes = 1
        <Parametros(Cod:=96, Name:="Produtos", Order:=2, TipoMenu:=MenuTipoEnum.MenuTipo.Cadastros, Icon:="fa-regular fa-boxes-stacked")> Cadastro_Produtos = 2
        <Parametros(Cod:=98, Name:="Fiscal", Order:=3, TipoMenu:=MenuTipoEnum.MenuTipo.Cadastros, Icon:="fa-regular fa-building-columns")> Cadastro_Fiscal = 3
        <Parametros(Cod:=99, Name:="Financeiro", Order:=4, TipoMenu:=MenuTipoEnum.MenuTipo.Cadastros, Icon:="fa-regular fa-money-bill-1")> Cadastro_Financeiro = 4
        <Parametros(Cod:=104, Name:="Produção", Order:=8, TipoMenu:=MenuTipoEnum.MenuTipo.Cadastros, Icon:="fa-regular fa-industry-windows")> Cadastro_ProducaoMRP = 5
        <Parametros(Cod:=100, Name:="Objetos", Order:=9, TipoMenu:=MenuTipoEnum.MenuTipo.Cadastros, Icon:="fa-regular fa-object-ungroup")> Cadastro_Objetos = 6
        <Parametros(Cod:=107, Name:="Gerador de Relatórios", Order:=10, TipoMenu:=MenuTipoEnum.MenuTipo.Cadastros, Icon:="fa-regular fa-clipboard-list")> Cadastro_Gerador_Relatorios = 7
        <Parametros(Cod:=123, Name:="Modelos de Impressão", Order:=11, TipoMenu:=MenuTipoEnum.MenuTipo.Cadastros, Icon:="fa-regular fa-print")> Cadastro_Modelos_Impressao = 8

        ''' <summary>
        ''' Leading zeros in literals such as 09 and 06 are plain decimal in Visual Basic, so Notas
        ''' has Cod 9. These codes live apart from MenuTipo's codes: 63 is Contagem here but
        ''' Sementes in MenuTipo.
        ''' </summary>
        <Parametros(Cod:=09, Name:="Notas", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="fa-regular fa-file-lines")> Notas = 9
        <Parametros(Cod:=80, Name:="CT-e", Order:=2, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="fa-regular fa-truck")> CTe = 10
        <Parametros(Cod:=124, Name:="CT-e OS", Order:=3, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="fa-regular fa-truck")> CTeOS = 11
        <Parametros(Cod:=84, Name:="MDF-e", Order:=4, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="fa-regular fa-truck-loading")> MDFe = 12
        <Parametros(Cod:=62, Name:="Pré-Venda", Order:=5, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="fa-regular fa-cart-shopping")> PreVenda = 13
        <Parametros(Cod:=12, Name:="Pedidos", Order:=6, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="fa-regular fa-clipboard-list")> Pedidos = 14
        <Parametros(Cod:=10, Name:="Ordens de Serviço", Order:=7, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="fa-regular fa-wrench")> Ordens_de_Serviços = 15
        <Parametros(Cod:=67, Name:="Contratos", Order:=8, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="fa-regular fa-file-lines")> Contratos = 16
        <Parametros(Cod:=06, Name:="Preços", Order:=9, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="fa-regular fa-dollar-sign")> Precos = 17
        <Parametros(Cod:=68, Name:="Comissões", Order:=10, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="fa-regular fa-users")> Comissoes = 18
        ''' <summary>
        ''' Here and in several other entries Icon is passed as an empty string, which is a
        ''' different value from the zero member's unset Icon of Nothing.
        ''' </summary>
        <Parametros(Cod:=81, Name:="Visitas", Order:=11, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="")> Visitas = 19
        <Parametros(Cod:=92, Name:="Visitas Priverex", Order:=12, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="")> Visitas_Priverex = 20
        ''' <summary>
        ''' Comercial Order jumps from 12 to 15 here, so 13 and 14 are unused in this group.
        ''' </summary>
        <Parametros(Cod:=101, Name:="Expedição", Order:=15, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="fa-regular fa-box-open-full")> Expedicao = 21
        <Parametros(Cod:=94, Name:="Pontos de Fidelidade", Order:=16, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="")> Pontos_Fidelidade = 22
        <Parametros(Cod:=105, Name:="Entregas", Order:=17, TipoMenu:=MenuTipoEnum.MenuTipo.Comercial, Icon:="fa-regular fa-truck-loading")> Entregas = 23

        ''' <summary>
        ''' Financeiro Orders run 1 to 4 and then 6, 7, 8; no entry has Order 5.
        ''' </summary>
        <Parametros(Cod:=13, Name:="Contas a Pagar/Receber", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Financeiro, Icon:="fa-regular fa-dollar-sign")> Contas_a_Pagar_Receber = 24
        <Parametros(Cod:=132, Name:="Bancos/Caixa", Order:=2, TipoMenu:=MenuTipoEnum.MenuTipo.Financeiro, Icon:="fa-regular fa-sack-dollar")> BancosCaixa = 25
        <Parametros(Cod:=64, Name:="Cheques", Order:=3, TipoMenu:=MenuTipoEnum.MenuTipo.Financeiro, Icon:="fa-regular fa-money-check-dollar")> Cheques = 26
        <Parametros(Cod:=71, Name:="Fluxo Caixa", Order:=4, TipoMenu:=MenuTipoEnum.MenuTipo.Financeiro, Icon:="fa-regular fa-chart-line-up")> Fluxo_Caixa = 27
        <Parametros(Cod:=109, Name:="Borderô", Order:=6, TipoMenu:=MenuTipoEnum.MenuTipo.Financeiro, Icon:="fa-regular fa-hand-holding-dollar")> Bordero = 28
        <Parametros(Cod:=125, Name:="Controle de Caixa", Order:=7, TipoMenu:=MenuTipoEnum.MenuTipo.Financeiro, Icon:="fa-regular fa-cash-register")> ControleCaixa_Financeiro = 29
        <Parametros(Cod:=126, Name:="Recibos", Order:=8, TipoMenu:=MenuTipoEnum.MenuTipo.Financeiro, Icon:="fa-regular fa-receipt")> Recibos_Financeiro = 30

        <Parametros(Cod:=17, Name:="Relatórios", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Estoques, Icon:="fa-regular fa-clipboard-list")> Relatorios_Estoque = 31
        <Parametros(Cod:=85, Name:="Depósitos", Order:=2, TipoMenu:=MenuTipoEnum.MenuTipo.Estoques, Icon:="")> Depósitos = 32
        <Parametros(Cod:=63, Name:="Contagem", Order:=3, TipoMenu:=MenuTipoEnum.MenuTipo.Estoques, Icon:="")> Contagem = 33

        <Parametros(Cod:=78, Name:="Produção (MRP)", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Producao, Icon:="fa-regular fa-industry-windows")> ProducaoMRP = 34
        <Parametros(Cod:=93, Name:="Produção (PCP)", Order:=2, TipoMenu:=MenuTipoEnum.MenuTipo.Producao, Icon:="fa-regular fa-industry-windows")> ProducaoPCP = 35

        <Parametros(Cod:=65, Name:="Arquivos", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Especificos, Icon:="")> Arquivos = 36
        <Parametros(Cod:=66, Name:="Relatórios", Order:=2, TipoMenu:=MenuTipoEnum.MenuTipo.Especificos, Icon:="fa-regular fa-clipboard-list")> Relatorios_Especificos = 37
        ''' <summary>
        ''' Especificos uses Orders 1, 2 and 10.
        ''' </summary>
        <Parametros(Cod:=110, Name:="Corretagem", Order:=10, TipoMenu:=MenuTipoEnum.MenuTipo.Especificos, Icon:="")> Corretagem = 38

        ''' <summary>
        ''' Configuracoes entries are scattered: Configurador_Geral here has Order 1, Portal_Cliente
        ''' has 7, and Mensagens at the very end also has 1.
        ''' </summary>
        <Parametros(Cod:=21, Name:="Configurador Geral", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Configuracoes, Icon:="fa-regular fa-gear")> Configurador_Geral = 39
        <Parametros(Cod:=108, Name:="Portal do Cliente", Order:=7, TipoMenu:=MenuTipoEnum.MenuTipo.Configuracoes, Icon:="fa-regular fa-gear")> Portal_Cliente = 40
        ''' <summary>
        ''' Paineis_Gerencial sits beside the Configuracoes entries, but its TipoMenu is Gerencial,
        ''' where it and Relatorios_Gerencial take Orders 1 and 2.
        ''' </summary>
        <Parametros(Cod:=127, Name:="Painéis", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Gerencial, Icon:="fa-regular fa-chart-area")> Paineis_Gerencial = 41
        <Parametros(Cod:=79, Name:="Relatórios", Order:=2, TipoMenu:=MenuTipoEnum.MenuTipo.Gerencial, Icon:="fa-regular fa-clipboard-list")> Relatorios_Gerencial = 42

        ''' <summary>
        ''' This block alternates TipoMenu between Contabil and Fiscal while Order counts 1 to 9
        ''' across the whole block. Within each group the Orders are therefore non-consecutive:
        ''' Contabil gets 1, 3, 5, 6 and Fiscal gets 2, 4, 7, 8, 9.
        ''' </summary>
        <Parametros(Cod:=77, Name:="Contabilidade", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Contabil, Icon:="")> Contabilidade = 43
        <Parametros(Cod:=75, Name:="Fiscal", Order:=2, TipoMenu:=MenuTipoEnum.MenuTipo.Fiscal, Icon:="")> Fiscal = 44
        <Parametros(Cod:=114, Name:="SPED Contábil", Order:=3, TipoMenu:=MenuTipoEnum.MenuTipo.Contabil, Icon:="")> SPED_Contabil = 45
        <Parametros(Cod:=113, Name:="SPED Contribuições", Order:=4, TipoMenu:=MenuTipoEnum.MenuTipo.Fiscal, Icon:="")> SPED_Contribuicoes = 46
        <Parametros(Cod:=115, Name:="SPED ECF", Order:=5, TipoMenu:=MenuTipoEnum.MenuTipo.Contabil, Icon:="")> SPED_ECF = 47
        <Parametros(Cod:=116, Name:="SPED FCont", Order:=6, TipoMenu:=MenuTipoEnum.MenuTipo.Contabil, Icon:="")> SPED_FCont = 48
        <Parametros(Cod:=76, Name:="SPED Fiscal", Order:=7, TipoMenu:=MenuTipoEnum.MenuTipo.Fiscal, Icon:="")> Sped_Fiscal = 49
        <Parametros(Cod:=117, Name:="SPED Reinf", Order:=8, TipoMenu:=MenuTipoEnum.MenuTipo.Fiscal, Icon:="")> SPED_Reinf = 50
        <Parametros(Cod:=118, Name:="LCDPR", Order:=9, TipoMenu:=MenuTipoEnum.MenuTipo.Fiscal, Icon:="")> LCDPR = 51

        <Parametros(Cod:=82, Name:="Relatórios", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Importacao, Icon:="fa-regular fa-clipboard-list")> Relatorio_Importacao = 52

        ''' <summary>
        ''' Declaration order is not Order: Cadastro_FrotaNovo has Order 4 yet comes before
        ''' Relatorio_FrotaNovo with Order 3.
        ''' </summary>
        <Parametros(Cod:=130, Name:="Cadastros", Order:=4, TipoMenu:=MenuTipoEnum.MenuTipo.FrotaNovo, Icon:="fa-regular fa-cabinet-filing")> Cadastro_FrotaNovo = 53
        <Parametros(Cod:=95, Name:="Relatórios", Order:=3, TipoMenu:=MenuTipoEnum.MenuTipo.FrotaNovo, Icon:="fa-regular fa-clipboard-list")> Relatorio_FrotaNovo = 54

        <Parametros(Cod:=86, Name:="Relatórios", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Frutas, Icon:="fa-regular fa-clipboard-list")> Relatorio_Frutas = 55

        ''' <summary>
        ''' GraosNew entries are declared with Orders 1, 7, 8, 4, so ranking by Order gives
        ''' Contratos, Sementes_GraosNew, Relatórios, Configurações.
        ''' </summary>
        <Parametros(Cod:=87, Name:="Contratos", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.GraosNew, Icon:="fa-regular fa-file-lines")> Contratos_GraosNew = 56
        <Parametros(Cod:=88, Name:="Relatórios", Order:=7, TipoMenu:=MenuTipoEnum.MenuTipo.GraosNew, Icon:="fa-regular fa-clipboard-list")> Relatorios_GraosNew = 57
        <Parametros(Cod:=89, Name:="Configurações", Order:=8, TipoMenu:=MenuTipoEnum.MenuTipo.GraosNew, Icon:="fa-regular fa-gear")> Configuracoes_GraosNew = 58
        <Parametros(Cod:=90, Name:="Sementes", Order:=4, TipoMenu:=MenuTipoEnum.MenuTipo.GraosNew, Icon:="")> Sementes_GraosNew = 59

        <Parametros(Cod:=102, Name:="Relatórios", Order:=5, TipoMenu:=MenuTipoEnum.MenuTipo.Agro, Icon:="fa-regular fa-clipboard-list")> Relatorios_Agro = 60

        <Parametros(Cod:=103, Name:="Relatórios", Order:=2, TipoMenu:=MenuTipoEnum.MenuTipo.Comex, Icon:="fa-regular fa-clipboard-list")> Relatorio_Comex = 61

        ''' <summary>
        ''' Sementes entries are split across the enum: Rastreabilidade here has Order 1, while
        ''' Cadastro_Sementes (10) and Relatorios_Sementes (6) come further down. By Order they read
        ''' Rastreabilidade, Relatórios, Cadastros.
        ''' </summary>
        <Parametros(Cod:=106, Name:="Rastreabilidade", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Sementes, Icon:="fa-regular fa-bullseye-pointer")> Rastreabilidade = 62

        ''' <summary>
        ''' Compras has only this entry, with Order 3.
        ''' </summary>
        <Parametros(Cod:=111, Name:="Requisições de Compras", Order:=3, TipoMenu:=MenuTipoEnum.MenuTipo.Compras, Icon:="")> RequisiçõesCompras = 63

        ''' <summary>
        ''' Cadastro_Insumos is the only member besides the zero member with Order 0; the other
        ''' Insumos entries run 1 to 4.
        ''' </summary>
        <Parametros(Cod:=112, Name:="Cadastros", Order:=0, TipoMenu:=MenuTipoEnum.MenuTipo.Insumos, Icon:="fa-regular fa-cabinet-filing")> Cadastro_Insumos = 64
        <Parametros(Cod:=119, Name:="Preços", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Insumos, Icon:="fa-regular fa-dollar-sign")> Precos_Insumos = 65
        <Parametros(Cod:=120, Name:="Receita", Order:=2, TipoMenu:=MenuTipoEnum.MenuTipo.Insumos, Icon:="fa-regular fa-file-contract")> Receita_Insumos = 66
        <Parametros(Cod:=121, Name:="Relatórios", Order:=3, TipoMenu:=MenuTipoEnum.MenuTipo.Insumos, Icon:="fa-regular fa-clipboard-list")> Relatorios_Insumos = 67
        <Parametros(Cod:=122, Name:="Integrações", Order:=4, TipoMenu:=MenuTipoEnum.MenuTipo.Insumos, Icon:="")> Integracoes_Insumos = 68

        <Parametros(Cod:=128, Name:="Cadastros", Order:=10, TipoMenu:=MenuTipoEnum.MenuTipo.Sementes, Icon:="fa-regular fa-cabinet-filing")> Cadastro_Sementes = 69
        <Parametros(Cod:=129, Name:="Relatórios", Order:=6, TipoMenu:=MenuTipoEnum.MenuTipo.Sementes, Icon:="fa-regular fa-clipboard-list")> Relatorios_Sementes = 70
        ''' <summary>
        ''' Mensagens is appended last with value 71 yet belongs to Configuracoes with Order 1,
        ''' tying Configurador_Geral, so Order alone does not fix their relative position.
        ''' </summary>
        <Parametros(Cod:=131, Name:="Mensagens", Order:=1, TipoMenu:=MenuTipoEnum.MenuTipo.Configuracoes, Icon:="fa-regular fa-comments")> Mensagens = 71
    End Enum
End Class
End Namespace
