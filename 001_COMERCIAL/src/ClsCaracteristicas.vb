''' <summary>
''' Holds three free-text characteristics and a quantity as a plain data carrier. Each property
''' reads or writes its own private field with no validation or conversion, so any value, including
''' Nothing or a negative number, is stored exactly as given.
''' </summary>
Public Class ClsCaracteristicas
    Private Caracteristica1 As String
    Private Caracteristica2 As String
    Private Caracteristica3 As String
    ''' <summary>
    ''' Reads as 0 until Dcantida is set, while the three strings start as Nothing.
    ''' </summary>
    Private cantida As Double
    Public Property DCaracteristica1 As String
        Get
            Return Caracteristica1
        End Get
        Set(value As String)
            Caracteristica1 = value
        End Set
    End Property
    Public Property DCaracteristica2 As String
        Get
            Return Caracteristica2
        End Get
        Set(value As String)
            Caracteristica2 = value
        End Set
    End Property
    Public Property DCaracteristica3 As String
        Get
            Return Caracteristica3
        End Get
        Set(value As String)
            Caracteristica3 = value
        End Set
    End Property
    Public Property Dcantida As Double
        Get
            Return cantida
        End Get
        Set(value As Double)
            cantida = value
        End Set
    End Property
End Class
