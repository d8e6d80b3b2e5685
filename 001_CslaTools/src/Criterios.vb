''' <summary>
''' Holds one string, set through the constructor or the property and serializable with the object;
''' ToString returns it as is, which is Nothing if it was never set.
''' </summary>
<Serializable()> Public Class Criterios

    Public Sub New()

    End Sub
    Public Sub New(ByVal mValor As String)
        m_Valor = mValor
    End Sub
#Region "Declaración de Propiedades"
    Private m_Valor As String
    Public Property Valor() As String
        Get
            Return m_Valor
        End Get
        Set(ByVal mValor As String)
            m_Valor = mValor
        End Set
    End Property
    Public Overrides Function ToString() As String
        Return m_Valor
    End Function
#End Region

End Class
