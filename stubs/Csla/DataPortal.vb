' Stand-in for CSLA's data portal: runs the business object's DataPortal_XYZ methods in this process.
Imports System.Reflection
Imports System.Transactions

Namespace Csla

    Public NotInheritable Class DataPortal

        Public Shared Function Create(Of T)() As T
            Return CType(Server.SimpleDataPortal.Ejecutar(Server.SimpleDataPortal.Crear(GetType(T)), "DataPortal_Create", Nothing, "Create"), T)
        End Function

        Public Shared Function Fetch(Of T)(ByVal criteria As Object) As T
            Return CType(Server.SimpleDataPortal.Ejecutar(Server.SimpleDataPortal.Crear(GetType(T)), "DataPortal_Fetch", criteria, "Fetch"), T)
        End Function

        ''' <summary>The business class is the one that declares the criteria class.</summary>
        Public Shared Sub Delete(ByVal criteria As Object)
            ' In this stub, the business type is found only from the class that declares the
            ' criteria. CSLA also takes it from the ObjectType of a criteria derived from
            ' CriteriaBase.
            Dim tipo As Type = criteria.GetType.DeclaringType
            If tipo Is Nothing Then Throw New ArgumentException("Criteria debe ser una clase anidada en la clase de negocio.", "criteria")
            Server.SimpleDataPortal.Ejecutar(Server.SimpleDataPortal.Crear(tipo), "DataPortal_Delete", criteria, "Delete")
        End Sub

        Public Shared Function Execute(Of T As CommandBase)(ByVal obj As T) As T
            Return CType(Server.SimpleDataPortal.Ejecutar(obj, "DataPortal_Execute", Nothing, "Execute"), T)
        End Function

        ''' <summary>Inserts, updates or deletes an editable object, as its state asks.</summary>
        Public Shared Function Update(ByVal obj As Object) As Object
            Dim metodo As String = "DataPortal_Update"
            Dim editable As Core.IEditableBusinessObject = TryCast(obj, Core.IEditableBusinessObject)
            If editable IsNot Nothing Then
                ' In this stub, a deleted object runs DataPortal_DeleteSelf even when it is new.
                ' CSLA's portal skips the delete call for a new object and only marks it new.
                If editable.IsDeleted Then
                    metodo = "DataPortal_DeleteSelf"
                ElseIf editable.IsNew Then
                    metodo = "DataPortal_Insert"
                End If
            End If
            Return Server.SimpleDataPortal.Ejecutar(obj, metodo, Nothing, "Update")
        End Function

    End Class

    Namespace Core
        Public Interface IEditableBusinessObject
            ReadOnly Property IsNew() As Boolean
            ReadOnly Property IsDeleted() As Boolean
            ReadOnly Property IsDirty() As Boolean
            ReadOnly Property IsValid() As Boolean
            Sub MarkNew()
            Sub MarkOld()
            Sub SetParent(ByVal parent As IList)
        End Interface
    End Namespace

    Namespace Server
        Public NotInheritable Class SimpleDataPortal

            Friend Shared Function Crear(ByVal tipo As Type) As Object
                Return Activator.CreateInstance(tipo, True)
            End Function

            ''' <summary>
            ''' Calls the method whose parameter fits the criteria's runtime type, private ones
            ''' included, inside a TransactionScope when the method asks for one.
            ''' </summary>
            Friend Shared Function Ejecutar(ByVal obj As Object, ByVal nombre As String, ByVal criteria As Object, ByVal operacion As String) As Object
                ' In this stub, every call runs in this process. There are none of CSLA's
                ' configurable remote proxies, and no DataPortal_OnDataPortalInvoke,
                ' InvokeComplete or Exception hooks are called.
                Try
                    Dim metodo As MethodInfo = BuscaMetodo(obj.GetType, nombre, criteria)
                    Dim args() As Object = Nothing
                    If metodo.GetParameters.Length = 1 Then args = New Object() {criteria}
                    Dim atributo As TransactionalAttribute = CType(Attribute.GetCustomAttribute(metodo, GetType(TransactionalAttribute)), TransactionalAttribute)
                    If atributo IsNot Nothing AndAlso atributo.TransactionType = TransactionalTypes.TransactionScope Then
                        Using tr As New TransactionScope
                            metodo.Invoke(obj, args)
                            tr.Complete()
                        End Using
                    Else
                        metodo.Invoke(obj, args)
                    End If
                Catch ex As TargetInvocationException
                    Throw New DataPortalException("DataPortal." & operacion & " falló (" & ex.InnerException.Message & ")", ex.InnerException)
                Catch ex As Exception When Not TypeOf ex Is DataPortalException
                    Throw New DataPortalException("DataPortal." & operacion & " falló (" & ex.Message & ")", ex)
                End Try
                Dim editable As Core.IEditableBusinessObject = TryCast(obj, Core.IEditableBusinessObject)
                If editable IsNot Nothing Then
                    Select Case nombre
                        Case "DataPortal_Create", "DataPortal_DeleteSelf"
                            editable.MarkNew()
                        Case "DataPortal_Fetch", "DataPortal_Insert", "DataPortal_Update"
                            editable.MarkOld()
                    End Select
                End If
                Return obj
            End Function

            Private Shared Function BuscaMetodo(ByVal tipo As Type, ByVal nombre As String, ByVal criteria As Object) As MethodInfo
                Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
                Dim t As Type = tipo
                Do While t IsNot Nothing
                    For Each m As MethodInfo In t.GetMethods(flags Or BindingFlags.DeclaredOnly)
                        If m.Name <> nombre Then Continue For
                        Dim p() As ParameterInfo = m.GetParameters
                        If criteria Is Nothing AndAlso p.Length = 0 Then Return m
                        If criteria IsNot Nothing AndAlso p.Length = 1 AndAlso p(0).ParameterType.IsInstanceOfType(criteria) Then Return m
                    Next
                    t = t.BaseType
                Loop
                Throw New NotSupportedException(String.Format("{0} no tiene el método {1} para {2}", tipo.Name, nombre, If(criteria Is Nothing, "(sin criterio)", criteria.GetType.Name)))
            End Function

        End Class
    End Namespace

End Namespace
