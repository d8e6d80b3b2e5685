Imports Csla.Tools

''' <summary>
''' Checks FechaHora: dates go out as yyyyMMdd and times as HHmmss, while integer dates and times
''' come back as dd/MM/yyyy and HH:mm:ss, and timestamps use the current UTC time.
''' </summary>
Public Class FechaHoraTests

    <Fact>
    Public Sub FormatoDate_DaFechaYHoraDesdeEnteros()
        Assert.Equal("20260315", FechaHora.FormatoDate(New Date(2026, 3, 15, 9, 5, 7), TipoValor.Fecha))
        Assert.Equal("090507", FechaHora.FormatoDate(New Date(2026, 3, 15, 9, 5, 7), TipoValor.Hora))
        Assert.Equal("15/03/2026", FechaHora.FormatoDate(20260315, TipoValor.Fecha))
        ' The integer is read as HHMMSS, so 93000 becomes 09:30:00 and 3000 becomes 00:30:00 once
        ' the missing leading digits count as zeros.
        Assert.Equal("09:30:00", FechaHora.FormatoDate(93000, TipoValor.Hora))
        Assert.Equal("00:30:00", FechaHora.FormatoDate(3000, TipoValor.Hora))
        Assert.Equal("13:30:00", FechaHora.FormatoDate(133000, TipoValor.Hora))
    End Sub

    <Fact>
    Public Sub TimeStamp_EsLaHoraUtcActual()
        Dim sello As String = FechaHora.DevuelveTimeStamp(True)
        Assert.Matches("^\d{8} \d{6}$", sello)
        ' Without the argument, the timestamp carries a fraction of one to three digits after the
        ' seconds.
        Assert.Matches("^\d{8} \d{6}\.\d{1,3}$", FechaHora.DevuelveTimeStamp)
        Assert.Equal(Date.UtcNow.ToString("yyyyMMdd"), sello.Substring(0, 8))
        ' With only a TipoValor, FormatoDate formats the current time, whose date matches the UTC
        ' stamp taken just before.
        Assert.Equal(sello.Substring(0, 8), FechaHora.FormatoDate(TipoValor.Fecha))
        Assert.Matches("^\d{6}$", FechaHora.FormatoDate(TipoValor.Hora))
    End Sub

End Class
