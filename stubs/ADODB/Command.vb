' Stand-in for ADO's Command, Parameters and Parameter over Jet (ADODB/Jet 4.0) for this program:
' the command text's ? marks take the appended parameters in order, on SQLite through the
' Connection stand-in.
Namespace ADODB

    Public Class Command

        Public Property ActiveConnection As Object
        Public Property CommandText As String
        Public Property CommandType As CommandTypeEnum = CommandTypeEnum.adCmdText
        Public ReadOnly Property Parameters As New Parameters

        Public Function CreateParameter(Optional ByVal Name As String = "", Optional ByVal Type As DataTypeEnum = DataTypeEnum.adVarWChar,
                                        Optional ByVal Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput,
                                        Optional ByVal Size As Integer = 0, Optional ByVal Value As Object = Nothing) As Parameter
            Return New Parameter With {.Value = Value}
        End Function

        ' A SELECT gives its rows; any other statement gives a closed Recordset and its count of rows.
        Public Function Execute(Optional ByRef RecordsAffected As Object = Nothing) As Recordset
            Dim cn As Connection = CType(ActiveConnection, Connection)
            Dim rs As New Recordset
            rs.ActiveConnection = cn
            If CommandText.TrimStart.StartsWith("select", StringComparison.OrdinalIgnoreCase) Then
                rs.Load(cn, CommandText, Parameters)
                RecordsAffected = -1
            Else
                RecordsAffected = cn.Run(CommandText, Parameters)
            End If
            Return rs
        End Function

    End Class

    Public Class Parameters

        Friend ReadOnly List As New List(Of Parameter)

        Public Sub Append(ByVal Parameter As Parameter)
            List.Add(Parameter)
        End Sub

    End Class

    Public Class Parameter
        Public Property Value As Object
    End Class

End Namespace
