' Opens GestionFotos, as the host program does, for the resident id given on the command line.
Module Program
    Sub Main(ByVal args() As String)
        System.Windows.Forms.Application.Run(New PREGestionFotos.GestionFotos(CInt(args(0))))
    End Sub
End Module
