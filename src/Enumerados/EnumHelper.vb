Namespace Enumerados
Friend NotInheritable Class EnumHelper
    ''' <summary>
    ''' The Cod of the Parametros attribute on the member valor of the enum type tipo, not the
    ''' member's own value: MenuTipo.Estoques (2) gives 4.
    ''' </summary>
    Friend Shared Function RetornaCodDoEnumerado(valor As Object, tipo As Type) As Integer
        Dim Atributo As Object = tipo.GetField([Enum].GetName(tipo, valor)).GetCustomAttributes(GetType(ParametrosAttribute), True)

        Return CType(Atributo(0), ParametrosAttribute).Cod
    End Function
End Class
End Namespace
