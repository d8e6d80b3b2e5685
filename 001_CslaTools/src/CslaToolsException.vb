''' <summary>
''' An application exception that stores its own message text and a category. Message returns the
''' stored text instead of the base message, so the parameterless constructor yields an empty
''' message. Source maps the category to a Spanish label and falls back to the database label.
''' Constructors without a category leave it at zero, BaseDeDatos. Assigning Source passes the value
''' to the base class, but reading it still returns the category label.
''' </summary>
<Serializable()> _
Public Class CslaToolsException : Inherits ApplicationException
    Private m_Mensaje As String = String.Empty
    Private m_Tipo As TipoDeExcepcion
    Public Enum TipoDeExcepcion
        BaseDeDatos = 0
        Transaccion = 1
        Plantilla = 2
    End Enum
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal Mensaje As String)
        MyBase.New()
        m_Mensaje = Mensaje
    End Sub
    Public Sub New(ByVal Mensaje As String, ByVal TipoDeExcepcion As TipoDeExcepcion)
        MyBase.New()
        m_Mensaje = Mensaje
        m_Tipo = TipoDeExcepcion
    End Sub
    Public Overrides Property Source() As String
        Get
            Dim CslaToolsSource As String = String.Empty
            Select Case m_Tipo
                Case TipoDeExcepcion.BaseDeDatos
                    CslaToolsSource = "Base de Datos"
                Case TipoDeExcepcion.Transaccion
                    CslaToolsSource = "Transacción de Base de Datos"
                Case TipoDeExcepcion.Plantilla
                    CslaToolsSource = "Plantillas"
                Case Else
                    CslaToolsSource = "Base de Datos"
            End Select
            Return CslaToolsSource
        End Get
        Set(ByVal value As String)
            MyBase.Source = value
        End Set
    End Property
    Public Overrides ReadOnly Property Message() As String
        Get
            Return m_Mensaje
        End Get
    End Property
End Class
