' Produces and reshapes compact date and time strings. DevuelveTimeStamp reads the current GMT
' clock and joins the four-digit year, month and day, a space, then hour, minutes and seconds,
' optionally followed by a dot and milliseconds. The FormatoDate overloads cut the same digit
' groups out of a Date, turn an integer holding yyyyMMdd or HHmmss digits into dd/MM/yyyy or
' HH:mm:ss text, or split the current timestamp at its space to return only its date or time part.
Imports System.Text
Public Module FechaHora
    Public Function DevuelveTimeStamp( _
        Optional ByVal SinMilisegundos As Boolean = False) As String
        Dim anno, mes, dia, hora, minutos, segundos, milliseconds As String
        ' This is GMT rather than local time, so the result differs from the machine's local clock
        ' by its UTC offset.
        Dim ahora As Date = My.Computer.Clock.GmtTime
        anno = ahora.Year.ToString
        ' The 0# pattern pads to two digits, so month 7 becomes 07 and every group except the year
        ' keeps a fixed width.
        mes = Format(ahora.Month, "0#")
        dia = Format(ahora.Day, "0#")
        hora = Format(ahora.Hour, "0#")
        minutos = Format(ahora.Minute, "0#")
        segundos = Format(ahora.Second, "0#")
        ' Milliseconds are not padded, so 5 ms gives .5 and 250 ms gives .250.
        milliseconds = ahora.Millisecond.ToString
        Dim sb As New StringBuilder
        With sb
            .Append(anno)
            .Append(mes)
            .Append(dia)
            .Append(" ")
            .Append(hora)
            .Append(minutos)
            .Append(segundos)
            If Not SinMilisegundos Then
                .Append(".")
                .Append(milliseconds)
            End If
        End With
        Return sb.ToString
    End Function
    Public Function FormatoDate(ByVal Fecha As Date, Optional ByVal Tipo As TipoValor = TipoValor.Fecha) As String
        Dim anno As String = Fecha.Year.ToString
        Dim mes As String = Format(Fecha.Month, "0#")
        Dim dia As String = Format(Fecha.Day, "0#")
        Dim hora As String = Format(Fecha.Hour, "0#")
        Dim minutos As String = Format(Fecha.Minute, "0#")
        Dim segundos As String = Format(Fecha.Second, "0#")
        Dim sb As New StringBuilder
        With sb
            ' A TipoValor other than Fecha or Hora appends nothing and returns an empty string.
            Select Case Tipo
                Case TipoValor.Fecha
                    .Append(anno)
                    .Append(mes)
                    .Append(dia)
                Case TipoValor.Hora
                    .Append(hora)
                    .Append(minutos)
                    .Append(segundos)
            End Select
        End With
        Return sb.ToString
    End Function
    Public Function FormatoDate(ByVal Valor As Integer, Optional ByVal Tipo As TipoValor = TipoValor.Fecha) As String
        'usado para transformar de numeric a DateTime
        Dim VB_Cadena As String = Valor.ToString
        Dim VB_Mes As String = String.Empty
        Dim VB_Dia As String = String.Empty
        Dim VB_Anno As String = String.Empty
        Dim VB_Hora As String = String.Empty
        Dim VB_Minuto As String = String.Empty
        Dim VB_Segundo As String = String.Empty
        ' Any other TipoValor returns the integer's digits unchanged.
        Select Case Tipo
            Case TipoValor.Fecha
                ' The positions assume exactly eight digits in yyyyMMdd order: the first four
                ' become the year, digits five and six the month, and the last two the day.
                VB_Anno = Left(VB_Cadena, 4)
                VB_Mes = Mid(VB_Cadena, 5, 2)
                VB_Dia = Right(VB_Cadena, 2)
                VB_Cadena = VB_Dia & "/" & VB_Mes & "/" & VB_Anno
            Case TipoValor.Hora
                Dim longitud As Integer = VB_Cadena.Length
                ' An hour before 10 loses its leading zeros as an integer: 93000 becomes
                ' "093000" and then "09:30:00", and 3000 becomes "00:30:00".
                If longitud < 6 Then VB_Cadena = Format(Valor, "000000")
                VB_Hora = Left(VB_Cadena, 2)
                VB_Minuto = Mid(VB_Cadena, 3, 2)
                VB_Segundo = Right(VB_Cadena, 2)
                VB_Cadena = VB_Hora & ":" & VB_Minuto & ":" & VB_Segundo
        End Select

        Return VB_Cadena
    End Function
    Public Function FormatoDate(Optional ByVal Tipo As TipoValor = TipoValor.Fecha) As String
        ' Passing True drops the milliseconds, so the split gives exactly two parts: the date
        ' digits and the HHmmss digits.
        Dim fechahora() As String = DevuelveTimeStamp(True).Split(" "c)
        Select Case Tipo
            Case TipoValor.Fecha
                Return fechahora(0)
            Case TipoValor.Hora
                Return fechahora(1)
            Case Else
                Return fechahora(0)
        End Select
    End Function
End Module
