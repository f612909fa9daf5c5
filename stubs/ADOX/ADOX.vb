' Stand-in for the ADOX COM library (Microsoft ADO Ext. for DDL and Security), as
' CTKM_AUTO.CreateLinkedExternalTable uses it. It keeps what the caller sets; it does not open
' or change any database, and its connection only records whether it was closed.

Namespace ADOX

    Public Class Catalog
        Private connection As Connection

        ' A connection string set here opens a connection; reading gives that connection.
        Public Property ActiveConnection As Object
            Get
                Return connection
            End Get
            Set(ByVal value As Object)
                connection = New Connection With {.ConnectionString = CStr(value), .State = 1}
            End Set
        End Property

        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class Connection
        Public Property ConnectionString As String
        ' 1 while open, 0 once closed, as ADO's State.
        Public Property State As Integer

        Public Sub Close()
            State = 0
        End Sub
    End Class

    Public Class Tables
        Private ReadOnly list As New List(Of Table)

        Public Sub Append(ByVal Item As Table)
            list.Add(Item)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Integer) As Table
            Get
                Return list(Index)
            End Get
        End Property
    End Class

    Public Class Table
        Public Property Name As String
        Public Property ParentCatalog As Catalog
        Private ReadOnly bag As New Dictionary(Of String, [Property])

        ' The provider's properties exist only once the table belongs to a catalog.
        Public ReadOnly Property Properties(ByVal Name As String) As [Property]
            Get
                If ParentCatalog Is Nothing Then
                    Throw New ArgumentException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
                End If
                If Not bag.ContainsKey(Name) Then bag(Name) = New [Property]
                Return bag(Name)
            End Get
        End Property
    End Class

    Public Class [Property]
        Public Property Value As Object
    End Class

End Namespace
