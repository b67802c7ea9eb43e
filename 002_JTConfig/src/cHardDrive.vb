''' <summary>
''' Holds a drive's model, serial number and type as three string properties, each a plain get and
''' set over its own private field with no checks, so unset values read back as Nothing.
''' </summary>
Public Class cHardDrive

#Region " Properties "

    Private msModelNumber As String

    Public Property Model() As String
        Get
            Return msModelNumber
        End Get
        Set(ByVal value As String)
            msModelNumber = value
        End Set
    End Property


    Private msSerialNumber As String

    Public Property SerialNumber() As String
        Get
            Return msSerialNumber
        End Get
        Set(ByVal value As String)
            msSerialNumber = value
        End Set
    End Property


    Private msType As String

    Public Property Type() As String
        Get
            Return msType
        End Get
        Set(ByVal value As String)
            msType = value
        End Set
    End Property

#End Region

End Class
