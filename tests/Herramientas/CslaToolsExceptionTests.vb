Imports Csla.Tools

''' <summary>
''' Checks that CslaToolsException takes its Source from its category, defaulting to the database
''' category, ignores later assignments to Source, and keeps its message, which is empty from the
''' parameterless constructor.
''' </summary>
Public Class CslaToolsExceptionTests

    <Fact>
    Public Sub MensajeYOrigenSegunCategoria()
        Assert.Equal("Base de Datos", New CslaToolsException("m").Source)
        Assert.Equal("Transacción de Base de Datos", New CslaToolsException("m", CslaToolsException.TipoDeExcepcion.Transaccion).Source)
        Dim ex As New CslaToolsException("Falta la grilla", CslaToolsException.TipoDeExcepcion.Plantilla)
        Assert.Equal("Plantillas", ex.Source)
        Assert.Equal("Falta la grilla", ex.Message)
        ex.Source = "otro"
        Assert.Equal("Plantillas", ex.Source)
        Assert.Equal("", New CslaToolsException().Message)
    End Sub

End Class
