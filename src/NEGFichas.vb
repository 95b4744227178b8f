Namespace Global.NEGFichas

    Public Class General

        ''' <summary>
        ''' The next free id of a table whose id column is "id" and the table's name (idResFoto); 1 when
        ''' the table is empty.
        ''' </summary>
        Public Function CalcularIdMaximo(ByVal pTabla As String, ByVal pTipoAcceso As NEGGeneral.General.tipoAcceso) As Integer
            Dim pDt As DataTable = New NEGGeneralAdvGrid.SQL().EjecutarSelect("SELECT COALESCE(MAX(id" & pTabla & "), 0) + 1 FROM " & pTabla, CType(pTipoAcceso, NEGGeneralAdvGrid.Grid.tipoAcceso))
            Return CInt(pDt.Rows(0)(0))
        End Function

    End Class

End Namespace
