Namespace Global.CLPLabel

    ''' <summary>The program's label.</summary>
    Public Class LabelEx
        Inherits Label
    End Class

End Namespace
