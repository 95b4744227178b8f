Namespace Global.NEGGeneral

    Public Class General
        ''' <summary>The database to reach, as NEGGeneralAdvGrid.Grid.tipoAcceso names it.</summary>
        Public Enum tipoAcceso
            Residencia
        End Enum
    End Class

End Namespace
