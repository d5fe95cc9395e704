' Stand-in for ADO's Command and Parameters (the COM data library): a text command whose ?
' parameters take the appended values in order.
Namespace ADODB
    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String = ""
        Public ReadOnly Property Parameters As New Parameters()

        Public Function CreateParameter(Optional ByVal Name As String = "", Optional ByVal Type As DataTypeEnum = DataTypeEnum.adVarWChar,
                                        Optional ByVal Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput,
                                        Optional ByVal Size As Integer = 0, Optional ByVal Value As Object = Nothing) As Object
            Return New Parametro With {.Valore = Value}
        End Function
    End Class

    Public Class Parameters
        Friend ReadOnly Valori As New List(Of Object)

        Public Sub Append(ByVal [Object] As Object)
            Valori.Add(DirectCast([Object], Parametro).Valore)
        End Sub
    End Class

    Friend Class Parametro
        Friend Valore As Object
    End Class
End Namespace
