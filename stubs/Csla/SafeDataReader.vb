' Stand-in for CSLA's SafeDataReader: reads columns by name and gives "" or 0 for a NULL.

Namespace Csla.Data

    ''' <summary>
    ''' This stub reads only by column name and only strings, integers and decimals. CSLA's
    ''' SafeDataReader implements IDataReader and also has ordinal overloads and more types.
    ''' </summary>
    Public Class SafeDataReader
        Implements IDisposable

        Private m_Reader As IDataReader

        Public Sub New(ByVal dataReader As IDataReader)
            m_Reader = dataReader
        End Sub

        Public Function Read() As Boolean
            Return m_Reader.Read
        End Function

        Public Function GetString(ByVal name As String) As String
            Dim i As Integer = m_Reader.GetOrdinal(name)
            If m_Reader.IsDBNull(i) Then Return String.Empty
            Return m_Reader.GetString(i)
        End Function

        Public Function GetInt32(ByVal name As String) As Integer
            Dim i As Integer = m_Reader.GetOrdinal(name)
            If m_Reader.IsDBNull(i) Then Return 0
            Return m_Reader.GetInt32(i)
        End Function

        Public Function GetDecimal(ByVal name As String) As Decimal
            Dim i As Integer = m_Reader.GetOrdinal(name)
            If m_Reader.IsDBNull(i) Then Return 0
            Return m_Reader.GetDecimal(i)
        End Function

        Public Sub Close()
            m_Reader.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Reader.Dispose()
        End Sub
    End Class

End Namespace
