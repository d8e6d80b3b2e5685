' Stand-in for CSLA's validation rules (Csla.Validation): rules by property, checked on change,
' with a readable description for each broken rule.
Imports System.Reflection

Namespace Csla.Validation

    Public Delegate Function RuleHandler(ByVal target As Object, ByVal e As RuleArgs) As Boolean

    Public Class RuleArgs
        Private m_PropertyName As String
        Private m_Description As String

        Public Sub New(ByVal propertyName As String)
            m_PropertyName = propertyName
        End Sub

        Public ReadOnly Property PropertyName() As String
            Get
                Return m_PropertyName
            End Get
        End Property

        ''' <summary>Set by the rule when it is broken.</summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property
    End Class

    ''' <summary>Save refuses an object whose rules are broken.</summary>
    <Serializable()> Public Class ValidationException : Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class ValidationRules
        Private m_Target As Object
        ''' <summary>
        ''' Rules run in the order AddRule received them, every time they are checked, whereas
        ''' CSLA's AddRule can also take a priority that orders them.
        ''' </summary>
        Private m_Reglas As New List(Of KeyValuePair(Of RuleHandler, RuleArgs))
        Private m_Rotas As New Dictionary(Of RuleArgs, String)

        Friend Sub New(ByVal target As Object)
            m_Target = target
        End Sub

        Public Sub AddRule(ByVal handler As RuleHandler, ByVal propertyName As String)
            AddRule(handler, New RuleArgs(propertyName))
        End Sub

        Public Sub AddRule(ByVal handler As RuleHandler, ByVal args As RuleArgs)
            m_Reglas.Add(New KeyValuePair(Of RuleHandler, RuleArgs)(handler, args))
        End Sub

        Public Sub CheckRules()
            CheckRules(Nothing)
        End Sub

        ''' <summary>Runs the rules of one property, or of every property when Nothing.</summary>
        Public Sub CheckRules(ByVal propertyName As String)
            For Each regla As KeyValuePair(Of RuleHandler, RuleArgs) In m_Reglas
                If propertyName IsNot Nothing AndAlso regla.Value.PropertyName <> propertyName Then Continue For
                regla.Value.Description = Nothing
                If regla.Key(m_Target, regla.Value) Then
                    m_Rotas.Remove(regla.Value)
                Else
                    m_Rotas(regla.Value) = If(regla.Value.Description, regla.Value.PropertyName & " no es válido")
                End If
            Next
        End Sub

        Public ReadOnly Property IsValid() As Boolean
            Get
                Return m_Rotas.Count = 0
            End Get
        End Property

        ''' <summary>The descriptions of the broken rules, of one property or of all when Nothing.</summary>
        Friend Function Descripciones(ByVal propertyName As String) As String
            Dim lista As New List(Of String)
            For Each rota As KeyValuePair(Of RuleArgs, String) In m_Rotas
                If propertyName Is Nothing OrElse rota.Key.PropertyName = propertyName Then lista.Add(rota.Value)
            Next
            Return String.Join(Environment.NewLine, lista.ToArray)
        End Function
    End Class

    Public NotInheritable Class CommonRules

        Private Shared Function Valor(ByVal target As Object, ByVal propertyName As String) As Object
            Return target.GetType.GetProperty(propertyName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(target, Nothing)
        End Function

        Public Shared Function StringRequired(ByVal target As Object, ByVal e As RuleArgs) As Boolean
            If Len(CStr(Valor(target, e.PropertyName))) = 0 Then
                e.Description = e.PropertyName & " es obligatorio"
                Return False
            End If
            Return True
        End Function

        Public Class MaxLengthRuleArgs : Inherits RuleArgs
            Private m_MaxLength As Integer

            Public Sub New(ByVal propertyName As String, ByVal maxLength As Integer)
                MyBase.New(propertyName)
                m_MaxLength = maxLength
            End Sub

            Public ReadOnly Property MaxLength() As Integer
                Get
                    Return m_MaxLength
                End Get
            End Property
        End Class

        Public Shared Function StringMaxLength(ByVal target As Object, ByVal e As RuleArgs) As Boolean
            Dim maximo As Integer = DirectCast(e, MaxLengthRuleArgs).MaxLength
            If Len(CStr(Valor(target, e.PropertyName))) > maximo Then
                e.Description = String.Format("{0} no puede tener más de {1} caracteres", e.PropertyName, maximo)
                Return False
            End If
            Return True
        End Function

        Public Class MinValueRuleArgs(Of T) : Inherits RuleArgs
            Private m_MinValue As T

            Public Sub New(ByVal propertyName As String, ByVal minValue As T)
                MyBase.New(propertyName)
                m_MinValue = minValue
            End Sub

            Public ReadOnly Property MinValue() As T
                Get
                    Return m_MinValue
                End Get
            End Property
        End Class

        Public Shared Function MinValue(Of T As IComparable)(ByVal target As Object, ByVal e As RuleArgs) As Boolean
            Dim minimo As T = DirectCast(e, MinValueRuleArgs(Of T)).MinValue
            If CType(Valor(target, e.PropertyName), T).CompareTo(minimo) < 0 Then
                e.Description = String.Format("{0} no puede ser menor que {1}", e.PropertyName, minimo)
                Return False
            End If
            Return True
        End Function

    End Class

End Namespace
