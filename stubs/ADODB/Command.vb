' Stand-in for the ADODB COM library, written for this project: Command, Parameter and
' Parameters. Parameters bind to the ? markers of CommandText in the order appended.

Public Class Command
    Public Property ActiveConnection As Connection
    Public Property CommandText As String = ""
    Public Property CommandType As CommandTypeEnum = CommandTypeEnum.adCmdText
    Public ReadOnly Property Parameters As New Parameters()

    Public Function CreateParameter(Optional ByVal Name As String = "",
                                    Optional ByVal Type As DataTypeEnum = DataTypeEnum.adVarChar,
                                    Optional ByVal Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput,
                                    Optional ByVal Size As Integer = 0,
                                    Optional ByVal Value As Object = Nothing) As Parameter
        Dim p As New Parameter()
        p.Name = Name
        p.Type = Type
        p.Direction = Direction
        p.Size = Size
        p.Value = Value
        Return p
    End Function

    ''' <summary>Runs the statement with its parameters; nothing is returned.</summary>
    Public Sub Execute()
        ' Unlike ADO's Command.Execute, which returns a Recordset, this returns nothing and runs
        ' the statement with ExecuteNonQuery.
        Using cmd = NewMySqlCommand()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Friend Function NewMySqlCommand() As MySql.Data.MySqlClient.MySqlCommand
        If ActiveConnection Is Nothing Then
            Throw New InvalidOperationException("The command has no ActiveConnection.")
        End If
        Dim values As New List(Of Object)
        ' Only each parameter's Value is bound; Type, Size and Direction are stored but ignored,
        ' unlike ADO, which binds by them.
        For Each p As Parameter In Parameters.Items
            values.Add(p.Value)
        Next
        Return ActiveConnection.NewCommand(CommandText, values)
    End Function
End Class

Public Class Parameter
    Public Property Name As String = ""
    Public Property Type As DataTypeEnum = DataTypeEnum.adVarChar
    Public Property Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput
    Public Property Size As Integer
    Public Property Value As Object
End Class

Public Class Parameters
    Friend ReadOnly Items As New List(Of Parameter)

    Public Sub Append(ByVal Parameter As Parameter)
        Items.Add(Parameter)
    End Sub
End Class
