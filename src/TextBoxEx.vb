Namespace Global.CLPTextBox

    Public Enum tbFormats
        General_Numbers
    End Enum

    Public Enum TipTexto
        General
        Alfanumerico
    End Enum

    ''' <summary>
    ''' The program's text box: a TextBox that also keeps the settings that the forms' designers give it.
    ''' </summary>
    Public Class TextBoxEx
        Inherits TextBox

        Public Property BackColorDisabled As Color
        Public Property ForeColorDisabled As Color
        Public Property CbBuscarEntidad As String
        Public Property CbBuscarPosicion As Byte
        Public Property CbDecimals As Byte
        Public Property CbDecSeparator As Char
        Public Property CbEsRequerido As Boolean
        Public Property CbFormat As tbFormats
        Public Property CbTipoTexto As TipTexto
        Public Property CbUserValues As String
    End Class

End Namespace
