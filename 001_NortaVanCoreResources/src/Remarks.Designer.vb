Option Strict On
Option Explicit On

Imports System


'''<summary>
'''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class Remarks
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.Remarks", GetType(Remarks).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Reemplaza la propiedad CurrentUICulture del subproceso actual para todas las
    '''  búsquedas de recursos mediante esta clase de recurso fuertemente tipado.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    '''<summary>
    '''  Busca una cadena traducida similar a Error cargando Configuraciones del Sistema..
    '''</summary>
    Public Shared ReadOnly Property RE_01() As String
        Get
            Return ResourceManager.GetString("RE_01", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Busca una cadena traducida similar a Error Formatear los rangos esperados de la Hoja «Rangos».
    '''</summary>
    Public Shared ReadOnly Property RE_02() As String
        Get
            Return ResourceManager.GetString("RE_02", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Busca una cadena traducida similar a Error Validando los rangos esperados de la Hoja «Rangos».
    '''</summary>
    Public Shared ReadOnly Property RE_03() As String
        Get
            Return ResourceManager.GetString("RE_03", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Busca una cadena traducida similar a Error guardando Ticket..
    '''</summary>
    Public Shared ReadOnly Property RE_04() As String
        Get
            Return ResourceManager.GetString("RE_04", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Busca una cadena traducida similar a Error extrayendo Operario..
    '''</summary>
    Public Shared ReadOnly Property RE_05() As String
        Get
            Return ResourceManager.GetString("RE_05", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Busca una cadena traducida similar a Error obteniendo lista tareas..
    '''</summary>
    Public Shared ReadOnly Property RE_06() As String
        Get
            Return ResourceManager.GetString("RE_06", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Busca una cadena traducida similar a Error cargando Maquinas..
    '''</summary>
    Public Shared ReadOnly Property RE_07() As String
        Get
            Return ResourceManager.GetString("RE_07", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Busca una cadena traducida similar a Error cargando Cuentas..
    '''</summary>
    Public Shared ReadOnly Property RE_08() As String
        Get
            Return ResourceManager.GetString("RE_08", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Busca una cadena traducida similar a Error seleccionando Tarea.
    '''</summary>
    Public Shared ReadOnly Property RE_09() As String
        Get
            Return ResourceManager.GetString("RE_09", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Busca una cadena traducida similar a No se encuentran permisos asignados.
    '''</summary>
    Public Shared ReadOnly Property RE_10() As String
        Get
            Return ResourceManager.GetString("RE_10", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Busca una cadena traducida similar a No se encuentra el Operario en la Base. Contacte al Administrador.
    '''</summary>
    Public Shared ReadOnly Property RE_11() As String
        Get
            Return ResourceManager.GetString("RE_11", resourceCulture)
        End Get
    End Property
End Class
