''' <summary>
''' About box: on load it shows the program name and the Version value on two lines, and its button
''' closes it.
''' </summary>
Public Class AcercaDe

    Private Sub AcercaDe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblNombre.Text = "MMB Tsunami Ixmebex" & vbCrLf & "Versión " & Version
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

End Class
