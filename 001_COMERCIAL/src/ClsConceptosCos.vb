''' <summary>
''' Groups a product identifier, a mold identifier and a process key, all held as strings, with two
''' Double values. Each property passes values straight to and from its own private field, so
''' callers must fill and check them.
''' </summary>
Public Class ClsConceptosCos
    Private idProdu As String
    Private idMolde As String
    Private cveProceso As String
    ''' <summary>
    ''' Both Double fields read as 0 until their properties are assigned, and the string fields read
    ''' as Nothing.
    ''' </summary>
    Private prod_hr As Double
    Private rH As Double
    Public Property DidProdu As String
        Get
            Return idProdu
        End Get
        Set(value As String)
            idProdu = value
        End Set
    End Property
    Public Property DidMolde As String
        Get
            Return idMolde
        End Get
        Set(value As String)
            idMolde = value
        End Set
    End Property
    Public Property DcveProceso As String
        Get
            Return cveProceso
        End Get
        Set(value As String)
            cveProceso = value
        End Set
    End Property
    Public Property Dprod_hr As Double
        Get
            Return prod_hr
        End Get
        Set(value As Double)
            prod_hr = value
        End Set
    End Property
    Public Property DrH As Double
        Get
            Return rH
        End Get
        Set(value As Double)
            rH = value
        End Set
    End Property
End Class
