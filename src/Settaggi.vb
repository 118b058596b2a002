''' <summary>
''' Holds profile values as public read-write properties, each passing straight through to a private
''' field with no validation.
''' </summary>
Public Class Settaggi
    Public Property nome() As String
        Get
            Return nom
        End Get
        Set(ByVal value As String)
            nom = value
        End Set
    End Property

    Public Property cognome() As String
        Get
            Return cognom
        End Get
        Set(ByVal value As String)
            cognom = value
        End Set
    End Property

    Public Property sesso() As String
        Get
            Return sess
        End Get
        Set(ByVal value As String)
            sess = value
        End Set
    End Property

    ''' <summary>
    ''' Until it is set, data returns the default Date value.
    ''' </summary>
    Public Property data() As Date
        Get
            Return dat
        End Get
        Set(ByVal value As Date)
            dat = value
        End Set
    End Property

    Public Property posta() As Boolean
        Get
            Return post
        End Get
        Set(ByVal value As Boolean)
            post = value

        End Set
    End Property

    ''' <summary>
    ''' indirizzo reads and writes the field mail, not a field named after the property.
    ''' </summary>
    Public Property indirizzo() As String
        Get
            Return mail
        End Get
        Set(ByVal value As String)
            mail = value
        End Set
    End Property

    ''' <summary>
    ''' prov, pass, user and aut have no property here, so only this class's own code can reach
    ''' them.
    ''' </summary>
    Dim nom As String
    Dim cognom As String
    Dim sess As String
    Dim dat As Date
    Dim prov As String
    Dim pass As String
    Dim user As String
    Dim post As Boolean
    Dim aut As Boolean
    Dim mail As String

End Class
