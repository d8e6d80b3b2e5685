Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DemoCSLA.Libreria.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property uspClientesAdd() As String
            Get
                Return ResourceManager.GetString("uspClientesAdd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspClientesGet() As String
            Get
                Return ResourceManager.GetString("uspClientesGet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspClientesInfoListGet() As String
            Get
                Return ResourceManager.GetString("uspClientesInfoListGet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspClientesUpdate() As String
            Get
                Return ResourceManager.GetString("uspClientesUpdate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspFacturaCabeceraAdd() As String
            Get
                Return ResourceManager.GetString("uspFacturaCabeceraAdd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspFacturaCabeceraDelete() As String
            Get
                Return ResourceManager.GetString("uspFacturaCabeceraDelete", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspFacturaCabeceraGet() As String
            Get
                Return ResourceManager.GetString("uspFacturaCabeceraGet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspFacturaCabeceraInfoListGet() As String
            Get
                Return ResourceManager.GetString("uspFacturaCabeceraInfoListGet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspFacturaCabeceraUpdate() As String
            Get
                Return ResourceManager.GetString("uspFacturaCabeceraUpdate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspFacturaDetalleAdd() As String
            Get
                Return ResourceManager.GetString("uspFacturaDetalleAdd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspFacturaDetalleDelete() As String
            Get
                Return ResourceManager.GetString("uspFacturaDetalleDelete", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspFacturaDetalleGet() As String
            Get
                Return ResourceManager.GetString("uspFacturaDetalleGet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspFacturaDetalleUpdate() As String
            Get
                Return ResourceManager.GetString("uspFacturaDetalleUpdate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspGetCorrelativoProducto() As String
            Get
                Return ResourceManager.GetString("uspGetCorrelativoProducto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspProductoAdd() As String
            Get
                Return ResourceManager.GetString("uspProductoAdd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspProductoGet() As String
            Get
                Return ResourceManager.GetString("uspProductoGet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspProductoInfoListGet() As String
            Get
                Return ResourceManager.GetString("uspProductoInfoListGet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property uspProductoUpdate() As String
            Get
                Return ResourceManager.GetString("uspProductoUpdate", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
