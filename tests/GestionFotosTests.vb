Imports Npgsql
Imports PREGestionFotos

''' <summary>
''' GestionFotos, driven through its own buttons against the database of App.config. The modal
''' windows that a test opens are answered by a timer: see Responder.
''' </summary>
<TestFixture, NonParallelizable>
Public Class GestionFotosTests

    ''' <summary>
    ''' Abrir sets this field and the TearDown disposes it, so a test that opens a second dialog
    ''' must dispose the first one itself.
    ''' </summary>
    Private dialogo As GestionFotos

    <SetUp>
    Public Sub Preparar()
        ' Every test starts from the same three residents and no photos; the tests share one
        ' database, hence NonParallelizable.
        Consultar("TRUNCATE RESIDENTE, ResFoto")
        ' Consultar binds the values in order to $1 through $12, giving residents 1 Ana García
        ' López, 2 Luis Pérez Gil and 3 Marta Sanz García.
        Consultar("INSERT INTO RESIDENTE (IDRESIDENTE, NOMBRE, APELLIDO1, APELLIDO2) VALUES ($1, $2, $3, $4), ($5, $6, $7, $8), ($9, $10, $11, $12)",
                  1, "Ana", "García", "López", 2, "Luis", "Pérez", "Gil", 3, "Marta", "Sanz", "García")
    End Sub

    <TearDown>
    Public Sub Cerrar()
        dialogo.Dispose()
    End Sub

    <Test>
    Public Sub AlAbrirMuestraElIdYElNombreEnMayusculas()
        ' An empty list means loading resident 1 opened no modal window.
        Assert.That(Abrir(1), [Is].Empty)
        Assert.That(Texto("Residente_id").Text, [Is].EqualTo("1"))
        Assert.That(Texto("Residente_Nom").Text, [Is].EqualTo("ANA GARCÍA LÓPEZ"))

        dialogo.Dispose()
        ' Resident 99 does not exist, so loading shows one window titled ApellidosResidente and
        ' leaves the name box empty.
        Assert.That(Abrir(99), [Is].EqualTo({"ApellidosResidente"}))
        Assert.That(Texto("Residente_Nom").Text, [Is].Empty)
    End Sub

    <Test>
    Public Sub ResidenteEligeOtroEnLaBusqueda()
        Abrir(1)
        Dim listados As New List(Of Integer)
        Dim titulos = Responder(Sub() Pulsar("BtnResidente"),
                                Sub(buscar)
                                    Dim filtro = CType(buscar.Controls.Find("txtBuscar", True)(0), TextBox)
                                    Dim lista = CType(buscar.Controls.Find("lstDatos", True)(0), ListBox)
                                    ' With the three names inserted in Preparar: an empty filter
                                    ' lists all 3; GARC matches García in Ana's and Marta's names,
                                    ' giving 2; %'[* gives 0 because FRMBuscar makes each wildcard
                                    ' and quote match literally; pér matches only Pérez, giving 1.
                                    For Each buscado In {"", "GARC", "%'[*", "pér"}
                                        filtro.Text = buscado
                                        listados.Add(lista.Items.Count)
                                    Next
                                    ' After the last filter only Luis is listed, so index 0
                                    ' chooses id 2.
                                    lista.SelectedIndex = 0
                                    CType(buscar.Controls.Find("BtnAceptar", True)(0), Button).PerformClick()
                                End Sub)
        Assert.That(titulos, [Is].EqualTo({"Buscar"}))
        Assert.That(listados, [Is].EqualTo({3, 2, 0, 1}))
        Assert.That(Texto("Residente_id").Text, [Is].EqualTo("2"))
        Assert.That(Texto("Residente_Nom").Text, [Is].EqualTo("LUIS PÉREZ GIL"))

        ' Closed without a choice: nothing changes.
        Assert.That(Responder(Sub() Pulsar("BtnResidente")), [Is].EqualTo({"Buscar"}))
        ' Closing Buscar without a choice leaves DevolverColID empty, and the boxes keep resident
        ' 2.
        Assert.That(Texto("Residente_id").Text, [Is].EqualTo("2"))
        Assert.That(Texto("Residente_Nom").Text, [Is].EqualTo("LUIS PÉREZ GIL"))
    End Sub

    <Test>
    Public Sub BuscarNIFPoneLaRutaElegidaEnSuCaja()
        Abrir(1)
        ' A temporary file of 10 random bytes that stands for the chosen file.
        Dim ruta = Imagen(10)
        Responder(Sub() Pulsar("BtnBuscarNIF"),
                  Sub(archivos)
                      ' This drives the file dialog through its editable combo box and a button
                      ' captioned Open, so it relies on that caption.
                      archivos.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = ruta
                      archivos.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                  End Sub)
        Assert.That(Texto("txtRutaNIF").Text, [Is].EqualTo(ruta))
        Assert.That(Texto("txtRutaFoto").Text & Texto("txtRutaNASS").Text, [Is].Empty)
    End Sub

    <Test>
    Public Sub AlojarFotoGuardaLosBytesDeCadaRutaEnLaFilaDelResidente()
        ' Resident 3 already owns id 7, so the next id is MAX(idResFoto) + 1 = 8, as checked
        ' below.
        Consultar("INSERT INTO ResFoto VALUES ($1, $2, NULL, NULL, NULL)", 7, 3)
        Abrir(1)
        Texto("txtRutaFoto").Text = Imagen(2048)
        Texto("txtRutaNIF").Text = Imagen(300)
        ' A successful store reports itself through exactly one window titled Fotos.
        Assert.That(Responder(Sub() Pulsar("BtnAlojarFoto")), [Is].EqualTo({"Fotos"}))
        Dim fila As DataTable = Consultar("SELECT * FROM ResFoto WHERE idResidente = $1", 1)
        Assert.That(fila.Rows.Count, [Is].EqualTo(1))
        Assert.That(fila.Rows(0)("idResFoto"), [Is].EqualTo(8))
        Assert.That(fila.Rows(0)("FOTO"), [Is].EqualTo(IO.File.ReadAllBytes(Texto("txtRutaFoto").Text)))
        Assert.That(fila.Rows(0)("NIF"), [Is].EqualTo(IO.File.ReadAllBytes(Texto("txtRutaNIF").Text)))
        Assert.That(fila.Rows(0)("NASS"), [Is].EqualTo(DBNull.Value))

        ' A second time, with NASS: the same row keeps the first images and gets NASS.
        Texto("txtRutaNASS").Text = Imagen(40)
        ' The second press updates the existing row: the count stays 1.
        Assert.That(Responder(Sub() Pulsar("BtnAlojarFoto")), [Is].EqualTo({"Fotos"}))
        fila = Consultar("SELECT * FROM ResFoto WHERE idResidente = $1", 1)
        Assert.That(fila.Rows.Count, [Is].EqualTo(1))
        Assert.That(fila.Rows(0)("NASS"), [Is].EqualTo(IO.File.ReadAllBytes(Texto("txtRutaNASS").Text)))
        Assert.That(fila.Rows(0)("FOTO"), [Is].EqualTo(IO.File.ReadAllBytes(Texto("txtRutaFoto").Text)))

        ' A path to no file: the error shows, nothing is reported as stored, and the FOTO stays.
        Texto("txtRutaFoto").Text = IO.Path.Combine(IO.Path.GetTempPath(), "PREGestionFotosAusente.jpg")
        ' Only GuardarFoto shows, not Fotos; the old FOTO bytes in fila stay in the row.
        Assert.That(Responder(Sub() Pulsar("BtnAlojarFoto")), [Is].EqualTo({"GuardarFoto"}))
        Assert.That(Consultar("SELECT FOTO FROM ResFoto WHERE idResidente = $1", 1).Rows(0)("FOTO"), [Is].EqualTo(fila.Rows(0)("FOTO")))
        ' This confirms that the failure came from a missing file.
        Assert.That(IO.File.Exists(Texto("txtRutaFoto").Text), [Is].False)
    End Sub

    <Test>
    Public Sub AlojarFotoSinRutasNoGuardaImagenesNiAvisa()
        Abrir(1)
        ' With every path empty, no window opens, yet a row is still stored: on an empty table the
        ' id is COALESCE(MAX, 0) + 1 = 1.
        Assert.That(Responder(Sub() Pulsar("BtnAlojarFoto")), [Is].Empty)
        Dim fila As DataTable = Consultar("SELECT idResFoto, FOTO IS NULL AND NIF IS NULL AND NASS IS NULL AS vacia FROM ResFoto WHERE idResidente = $1", 1)
        Assert.That(fila.Rows(0)("idResFoto"), [Is].EqualTo(1))
        Assert.That(fila.Rows(0)("vacia"), [Is].True)
    End Sub

    <Test>
    Public Sub AceptarCierraElDialogo()
        Abrir(1)
        ' The dialog was opened with Show, so closing it also disposes it.
        Pulsar("TBtnNuevo")
        Assert.That(dialogo.IsDisposed, [Is].True)
    End Sub

#Region "Ayudantes"

    ''' <summary>Shows the dialog for a resident; gives the titles of the messages that loading it showed.</summary>
    Private Function Abrir(ByVal pidResidente As Integer) As List(Of String)
        dialogo = New GestionFotos(pidResidente)
        ' Show runs the form's Load before it returns, so any window that loading opens is
        ' answered and recorded here.
        Return Responder(Sub() dialogo.Show())
    End Function

    Private Function Texto(ByVal pNombre As String) As TextBox
        Return CType(dialogo.Controls.Find(pNombre, True)(0), TextBox)
    End Function

    Private Sub Pulsar(ByVal pNombre As String)
        CType(dialogo.Controls.Find(pNombre, True)(0), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Runs pAccion while a timer answers each modal window that it opens: the window's title is kept,
    ''' then pRespuesta handles the first one; the others, or all where there is no pRespuesta, are closed. Gives the titles in order, and the message of any error that pRespuesta met.
    ''' </summary>
    Private Function Responder(ByVal pAccion As Action, Optional ByVal pRespuesta As Action(Of Form) = Nothing) As List(Of String)
        Dim titulos As New List(Of String)
        Dim vistos As New List(Of Form)
        ' A Windows Forms timer ticks on the test's thread only while a message loop runs; the
        ' modal window's own loop does this, so each tick runs inside the blocked pAccion.
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick,
                Sub()
                    ' ToList takes a copy because closing a window changes OpenForms; vistos keeps
                    ' a window that is still closing from being handled twice.
                    For Each ventana In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso Not vistos.Contains(f)).ToList()
                        vistos.Add(ventana)
                        titulos.Add(ventana.Text)
                        Try
                            ' Once a window has been seen, vistos.Count exceeds 1, so only the
                            ' first window ever reaches pRespuesta.
                            If pRespuesta Is Nothing OrElse vistos.Count > 1 Then ventana.Close() Else pRespuesta(ventana)
                        Catch ex As Exception
                            ' The error message follows the title of the window that raised it.
                            titulos.Add(ex.Message)
                            ventana.Close()
                        End Try
                    Next
                End Sub
            reloj.Start()
            pAccion()
        End Using
        Return titulos
    End Function

    Private Shared Function Imagen(ByVal pBytes As Integer) As String
        ' The upper bound is pBytes - 1, giving pBytes bytes; seeding with the size makes the same
        ' bytes on each run.
        Dim datos(pBytes - 1) As Byte
        Call New Random(pBytes).NextBytes(datos)
        ' The size is part of the file name, so each size gets its own file, and a later call of
        ' the same size overwrites it.
        Dim ruta = IO.Path.Combine(IO.Path.GetTempPath(), "PREGestionFotos" & pBytes & ".jpg")
        IO.File.WriteAllBytes(ruta, datos)
        Return ruta
    End Function

    ''' <summary>
    ''' Each value is bound in order to $1, $2 and so on.
    ''' </summary>
    Private Shared Function Consultar(ByVal pSQL As String, ByVal ParamArray pValores() As Object) As DataTable
        Dim pDt As New DataTable
        Using cn As New NpgsqlConnection(Configuration.ConfigurationManager.ConnectionStrings("Residencia").ConnectionString),
              cmd As New NpgsqlCommand(pSQL, cn)
            For Each valor In pValores
                cmd.Parameters.Add(New NpgsqlParameter With {.Value = valor})
            Next
            cn.Open()
            ' A statement that returns no rows, such as TRUNCATE or INSERT, gives an empty table.
            pDt.Load(cmd.ExecuteReader())
        End Using
        Return pDt
    End Function

#End Region

End Class
