' Data contract for an error record with a message and a title, exchanged under the
' ServidorPRINOVIO data-contract namespace.
Namespace ServidorPRINOVIO
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ErrorPRINOVIO", [Namespace]:="http://schemas.datacontract.org/2004/07/ServidorPRINOVIO")>  _
Public Class ErrorPRINOVIO
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    ''' <summary>
    ''' Filled by the serializer with any members the incoming XML carries beyond Mensaje and
    ''' titulo, so they are written back if the object is serialized again.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    Private MensajeField As String
    
    Private tituloField As String
    
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataMember without a Name keeps the property name as the element name, so renaming Mensaje
    ''' or titulo breaks the match with the service's XML.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Mensaje() As String
        Get
            Return Me.MensajeField
        End Get
        Set
            Me.MensajeField = value
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property titulo() As String
        Get
            Return Me.tituloField
        End Get
        Set
            Me.tituloField = value
        End Set
    End Property
End Class
End Namespace
