Imports System.Configuration
Imports Npgsql

Namespace Global.NEGGeneralAdvGrid

    Public Class Grid
        ''' <summary>The database to reach; each member names a connection string of the program's .config.</summary>
        Public Enum tipoAcceso
            Residencia
        End Enum
    End Class

    ''' <summary>The program's data access, on PostgreSQL.</summary>
    Public Class SQL

        Private Function Conexion(ByVal pTipoAcceso As Grid.tipoAcceso) As NpgsqlConnection
            ' The enum member's name is the lookup key, so Residencia needs a connection string
            ' named Residencia; for a name with no entry, ConnectionStrings gives Nothing and
            ' reading ConnectionString throws.
            Return New NpgsqlConnection(ConfigurationManager.ConnectionStrings(pTipoAcceso.ToString).ConnectionString)
        End Function

        ''' <summary>
        ''' The connection is closed before the table is returned, so callers read it offline:
        ''' FRMBuscar builds a DataView on it, and CalcularIdMaximo reads Rows(0)(0).
        ''' </summary>
        Public Function EjecutarSelect(ByVal pSQL As String, ByVal pTipoAcceso As Grid.tipoAcceso) As DataTable
            Dim pDt As New DataTable
            Using cn As NpgsqlConnection = Conexion(pTipoAcceso), da As New NpgsqlDataAdapter(pSQL, cn)
                ' Fill opens the closed connection itself and closes it again, which is why this
                ' method never calls cn.Open, unlike the two below.
                da.Fill(pDt)
            End Using
            Return pDt
        End Function

        Public Sub EjecutarSQL(ByVal pSQL As String, ByVal pTipoAcceso As Grid.tipoAcceso)
            Using cn As NpgsqlConnection = Conexion(pTipoAcceso), cmd As New NpgsqlCommand(pSQL, cn)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        'Llama al procedimiento almacenado con el valor y el id del residente, en ese orden.
        Public Sub EjecutarProcedimientoAlmacenado(ByVal pNombre As String, ByVal pValor As Object, ByVal pidResidente As Integer, ByVal pTipoAcceso As Grid.tipoAcceso)
            Using cn As NpgsqlConnection = Conexion(pTipoAcceso), cmd As New NpgsqlCommand(pNombre, cn)
                cmd.CommandType = CommandType.StoredProcedure
                ' These parameters have no names, so Npgsql binds them by position; swapping the
                ' two Add calls would pass the id as the value.
                cmd.Parameters.Add(New NpgsqlParameter With {.Value = pValor})
                cmd.Parameters.Add(New NpgsqlParameter With {.Value = pidResidente})
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class

End Namespace
