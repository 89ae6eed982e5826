''' <summary>
''' Startup check: the title is the name with version 1.2 joined without a space, and the COM list
''' equals the system's serial ports.
''' </summary>
<Collection("Programa")>
Public Class ArranqueTests
    <Fact>
    Public Sub AlArrancarMuestraLaVersionYLosPuertosSerie()
        Dim titulo = EnUi(Function() Principal.Text)
        Dim puertos = EnUi(Function() Principal.JCBoxComs.Items.Cast(Of String).ToArray())

        Assert.Equal("MMB Tsunami Ixmebex1.2", titulo)
        Assert.Equal(IO.Ports.SerialPort.GetPortNames(), puertos)
    End Sub
End Class
