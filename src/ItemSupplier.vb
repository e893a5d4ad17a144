''' <summary>
''' Holds three string values in private fields, each behind a read/write property that stores and
''' returns the value unchanged, with no checks or transformation.
''' </summary>
Public Class ItemSupplier
    ''' <summary>
    ''' Each field stays Nothing until its property is assigned.
    ''' </summary>
    Private _sucode As String
    Private _supplier As String
    Private _ITCODE As String

    Public Property sucode() As String
        Get
            Return _sucode
        End Get
        Set(ByVal value As String)
            _sucode = value
        End Set
    End Property

    Public Property supplier() As String
        Get
            Return _supplier
        End Get
        Set(ByVal value As String)
            _supplier = value
        End Set
    End Property

    Public Property ITCODE() As String
        Get
            Return _ITCODE
        End Get
        Set(ByVal value As String)
            _ITCODE = value
        End Set
    End Property
End Class
