' Generated WCF client code for the PRINOVIO service. Two message-contract classes describe the
' wrapped DevuelveDTS request and its reply. ServicioPRINOVIOClient exposes the service operations
' through ClientBase, with two overloads for each operation. The message-contract overload hands a
' request object to the channel. The convenience overload copies plain string arguments into a new
' request, calls the first overload through the interface and unwraps the single result, a
' DataPRINOVIO that is Nothing when the reply's result element is nil.
Imports System.Xml.Serialization
Imports System.ServiceModel

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="DevuelveDTS", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
Public Class DevuelveDTSRequest
    
    ''' <summary>
    ''' Order fixes the element sequence inside the DevuelveDTS wrapper as cadena, campos, tabla,
    ''' condicion; changing an Order value changes the message the service receives.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public cadena As String
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public campos As String
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
     System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public tabla As String
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3),  _
     System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public condicion As String
    
    ''' <summary>
    ''' Leaves all four body members Nothing; the DevuelveDTS convenience overload below uses this
    ''' form and then fills the fields one by one.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal cadena As String, ByVal campos As String, ByVal tabla As String, ByVal condicion As String)
        MyBase.New
        Me.cadena = cadena
        Me.campos = campos
        Me.tabla = tabla
        Me.condicion = condicion
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="DevuelveDTSResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
Public Class DevuelveDTSResponse
    
    ''' <summary>
    ''' Holds the DataPRINOVIO table returned by the service. It is Nothing when the reply carries a
    ''' nil result.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public DevuelveDTSResult As DataPRINOVIO
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal DevuelveDTSResult As DataPRINOVIO)
        MyBase.New
        Me.DevuelveDTSResult = DevuelveDTSResult
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ServicioPRINOVIOClient
    Inherits System.ServiceModel.ClientBase(Of COMERCIAL.IServicioPRINOVIO)
    Implements COMERCIAL.IServicioPRINOVIO
    
    ''' <summary>
    ''' Takes endpoint, binding and address from the application configuration. The other
    ''' constructors select a named endpoint, override its address, or bypass configuration by
    ''' supplying a binding and address directly.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function Operacion(ByVal request As COMERCIAL.OperacionRequest) As COMERCIAL.OperacionResponse Implements COMERCIAL.IServicioPRINOVIO.Operacion
        ' Sends the request over the ClientBase channel; communication and service faults surface
        ' here as exceptions rather than as a Nothing result.
        Return MyBase.Channel.Operacion(request)
    End Function
    
    ''' <summary>
    ''' VB names are case-insensitive, so a parameter named operacion would collide with the
    ''' function name Operacion; it is called operacion1 and copied into the request's operacion
    ''' field.
    ''' </summary>
    Public Function Operacion(ByVal cadena As String, ByVal operacion1 As String) As DataPRINOVIO
        Dim inValue As COMERCIAL.OperacionRequest = New COMERCIAL.OperacionRequest()
        inValue.cadena = cadena
        inValue.operacion = operacion1
        ' Casting to the interface routes the call through the Implements member above, so both
        ' overloads share one channel path.
        Dim retVal As COMERCIAL.OperacionResponse = CType(Me,COMERCIAL.IServicioPRINOVIO).Operacion(inValue)
        Return retVal.OperacionResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function DevuelveDTS(ByVal request As COMERCIAL.DevuelveDTSRequest) As COMERCIAL.DevuelveDTSResponse Implements COMERCIAL.IServicioPRINOVIO.DevuelveDTS
        Return MyBase.Channel.DevuelveDTS(request)
    End Function
    
    Public Function DevuelveDTS(ByVal cadena As String, ByVal campos As String, ByVal tabla As String, ByVal condicion As String) As DataPRINOVIO
        Dim inValue As COMERCIAL.DevuelveDTSRequest = New COMERCIAL.DevuelveDTSRequest()
        inValue.cadena = cadena
        inValue.campos = campos
        inValue.tabla = tabla
        inValue.condicion = condicion
        Dim retVal As COMERCIAL.DevuelveDTSResponse = CType(Me,COMERCIAL.IServicioPRINOVIO).DevuelveDTS(inValue)
        ' Example: DevuelveDTS(c, f, t, w) yields a request whose four elements are c, f, t, w in
        ' that order; the returned table is passed back unchanged and may be Nothing.
        Return retVal.DevuelveDTSResult
    End Function
End Class
