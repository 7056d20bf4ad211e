Option Strict On
Option Explicit On


Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class BottoniMenu

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("GeneratoreDiCarte.BottoniMenu", GetType(BottoniMenu).Assembly)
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
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property Exit32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Exit32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Export32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Export32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property New32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("New32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Open32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Open32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property paypal2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("paypal2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Print32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Properties32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Properties32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Save32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")> _
    Friend Class carta

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("GeneratoreDiCarte.carta", GetType(carta).Assembly)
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
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property BaseArtefatto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BaseArtefatto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property BaseBianco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BaseBianco", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property BaseBlu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BaseBlu", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property BaseNero() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BaseNero", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property BaseOro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BaseOro", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property BaseRosso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BaseRosso", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property BaseTerra() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BaseTerra", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property BaseVerde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BaseVerde", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property BordoArgento() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BordoArgento", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property BordoBianco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BordoBianco", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property BordoNero() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BordoNero", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property BordoOro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BordoOro", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Costo0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Costo0", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Costo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Costo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Costo2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Costo2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Costo3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Costo3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Costo4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Costo4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Costo5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Costo5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Costo6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Costo6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Costo7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Costo7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Costo8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Costo8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Costo9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Costo9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property CostoBianco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CostoBianco", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property CostoBlu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CostoBlu", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property CostoNero() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CostoNero", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property CostoRosso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CostoRosso", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property CostoVerde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CostoVerde", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property CostoX() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CostoX", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property flashback() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("flashback", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Testo0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Testo0", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Testo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Testo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Testo2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Testo2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Testo3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Testo3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Testo4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Testo4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Testo5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Testo5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Testo6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Testo6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Testo7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Testo7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Testo8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Testo8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Testo9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Testo9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property TestoBianco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TestoBianco", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property TestoBlu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TestoBlu", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property TestoNero() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TestoNero", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property TestoRosso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TestoRosso", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property TestoTap() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TestoTap", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property TestoVerde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TestoVerde", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property TestoX() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TestoX", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
