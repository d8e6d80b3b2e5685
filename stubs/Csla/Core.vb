' Stand-in for the CSLA .NET framework (Csla.dll), which no registry serves: the attributes,
' interfaces, exceptions and context that the program's business objects use.
Imports System.Collections.Specialized

Namespace Csla

    Namespace Core
        ''' <summary>Marks a read-only list of business objects.</summary>
        Public Interface IReadOnlyCollection : Inherits IList
        End Interface
    End Namespace

    ''' <summary>The data portal runs the marked DataPortal_XYZ method on the client.</summary>
    <AttributeUsage(AttributeTargets.Method)> Public NotInheritable Class RunLocalAttribute : Inherits Attribute
    End Class

    ''' <summary>The field is left out of the snapshots taken by BeginEdit.</summary>
    <AttributeUsage(AttributeTargets.Field)> Public NotInheritable Class NotUndoableAttribute : Inherits Attribute
    End Class

    Public Enum TransactionalTypes
        Manual
        TransactionScope
    End Enum

    ''' <summary>The data portal runs the marked method inside the given kind of transaction.</summary>
    <AttributeUsage(AttributeTargets.Method)> Public NotInheritable Class TransactionalAttribute : Inherits Attribute
        Private m_Tipo As TransactionalTypes

        Public Sub New(ByVal transactionType As TransactionalTypes)
            m_Tipo = transactionType
        End Sub

        Public ReadOnly Property TransactionType() As TransactionalTypes
            Get
                Return m_Tipo
            End Get
        End Property
    End Class

    ''' <summary>An error raised inside a data portal call; BusinessException is the original error.</summary>
    <Serializable()> Public Class DataPortalException : Inherits Exception
        Public Sub New(ByVal message As String, ByVal ex As Exception)
            MyBase.New(message, ex)
        End Sub

        Public ReadOnly Property BusinessException() As Exception
            Get
                Return InnerException
            End Get
        End Property
    End Class

    Public NotInheritable Class ApplicationContext
        <ThreadStatic()> Private Shared m_LocalContext As HybridDictionary

        ''' <summary>Values shared by the code that runs on this thread.</summary>
        Public Shared ReadOnly Property LocalContext() As HybridDictionary
            Get
                If m_LocalContext Is Nothing Then m_LocalContext = New HybridDictionary
                Return m_LocalContext
            End Get
        End Property
    End Class

End Namespace
