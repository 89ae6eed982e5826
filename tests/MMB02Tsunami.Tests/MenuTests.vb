''' <summary>
''' Drives menu items on the running program: Nuevo keeps every field on No and alters each one on
''' Yes. Salir closes the window, and closing also closes the connected port. Acerca de shows the
''' version and closes on Cerrar.
''' </summary>
<Collection("Programa")>
Public Class MenuTests
    <Fact>
    Public Sub NuevoRespondidoSiBorraCadaCampoYNoLosDeja()
        RellenarFormulario()
        Dim lleno = Textos(Parametros)

        Responder(Sub() Principal.mnuNuevo.PerformClick(), "No")
        Assert.Equal(lleno, Textos(Parametros))
        Assert.Equal({"¿Esta seguro de que desea borrar la información de todas las pestañas?"}, Responder(Sub() Principal.mnuNuevo.PerformClick(), "Yes"))
        ' No field may keep its filled text after Yes.
        Assert.Empty(Textos(Parametros).Where(Function(texto, i) texto = lleno(i)))
    End Sub

    <Fact>
    Public Sub SalirCierraElPuertoYLaVentana()
        Conectar()
        Dim ventana = Principal
        Dim puerto = EnUi(Function() Principal.ComActivo)

        EnUi(Sub() Principal.mnuSalir.PerformClick())
        Assert.True(ventana.IsDisposed)
        Assert.False(puerto.IsOpen)
    End Sub

    <Fact>
    Public Sub AcercaDeAbreSuVentanaYSuBotonLaCierra()
        Assert.Equal({"Acerca de"}, Responder(Sub() Principal.AcercadeToolStripMenuItem.PerformClick(), "Cerrar"))
        Assert.Contains("1.2", EnUi(Function() MMB02Tsunami.My.MyProject.Forms.AcercaDe.lblNombre.Text))
    End Sub
End Class
