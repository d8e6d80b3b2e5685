' Holds one customer as a read-only CSLA object built from the current row of a data reader. Only
' the Friend factory creates instances, so code in the same assembly iterates the reader and calls
' GetClientesInfo once per row. The object then exposes the five values through
' authorization-checked getters, with no setters to change them.
Imports System.Data.SqlTypes
Imports Csla
Imports Csla.Data

Namespace SoloLectura
    <Serializable()> _
    Public Class ClientesInfo
        Inherits ReadOnlyBase(Of ClientesInfo)

#Region " Business Methods "

        Private m_IdCliente As String = String.Empty
        Private m_Nombres As String = String.Empty
        ''' <summary>
        ''' m_Apellidos and m_Correo start as Nothing, unlike the two fields above, but Fetch
        ''' assigns all five.
        ''' </summary>
        Private m_Apellidos As String
        Private m_Correo As String
        Private m_Edad As Int32

        Public ReadOnly Property IdCliente() As String
            Get
                CanReadProperty("IdCliente", True)
                Return m_IdCliente
            End Get
        End Property

        Public ReadOnly Property Nombres() As String
            Get
                CanReadProperty("Nombres", True)
                Return m_Nombres
            End Get
        End Property

        Public ReadOnly Property Apellidos() As String
            Get
                CanReadProperty("Apellidos", True)
                Return m_Apellidos
            End Get
        End Property

        Public ReadOnly Property Correo() As String
            Get
                CanReadProperty("Correo", True)
                Return m_Correo
            End Get
        End Property

        Public ReadOnly Property Edad() As Int32
            Get
                CanReadProperty("Edad", True)
                Return m_Edad
            End Get
        End Property

        ''' <summary>
        ''' The customer id is the value CSLA uses as this object's identity.
        ''' </summary>
        Protected Overrides Function GetIdValue() As Object
            Return m_IdCliente
        End Function

#End Region

#Region " Constructor "

        Private Sub New()
            ' Require use of factory methods
        End Sub

#End Region

#Region " Factory Methods "

        ''' <summary>
        ''' Does not advance the reader; the caller must already have called Read.
        ''' </summary>
        Friend Shared Function GetClientesInfo(ByVal dr As SafeDataReader) As ClientesInfo
            Dim result As New ClientesInfo
            result.Fetch(dr)
            Return result
        End Function

#End Region

#Region " Data Access "


        ''' <summary>
        ''' SafeDataReader returns empty strings and zero for database nulls, so a null column
        ''' leaves a blank or 0 instead of raising an error.
        ''' </summary>
        Private Sub Fetch(ByVal dr As SafeDataReader)
            m_IdCliente = dr.GetString("IdCliente")
            m_Nombres = dr.GetString("Nombres")
            m_Apellidos = dr.GetString("Apellidos")
            m_Correo = dr.GetString("Correo")
            m_Edad = dr.GetInt32("Edad")
        End Sub

#End Region

    End Class
End Namespace
