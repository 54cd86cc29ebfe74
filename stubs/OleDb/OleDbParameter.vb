' Stand-in for System.Data.OleDb.OleDbParameter, OleDbParameterCollection and OleDbType (Microsoft
' Jet 4.0 OLE DB provider). Parameters are positional, as in OLE DB: names are kept but never bound.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Only seven members of the real enumeration exist, and they keep its values.
    ''' </summary>
    Public Enum OleDbType
        [Double] = 5
        [Date] = 7
        [Boolean] = 11
        [Integer] = 3
        DBDate = 133
        VarWChar = 202
        VarBinary = 204
    End Enum

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Private _type As OleDbType = OleDbType.VarWChar
        Private _typeSet As Boolean
        Private _value As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            _value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
            Me.New(name, dataType)
            Me.Size = size
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType, size)
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            ' The precision and scale arguments are dropped, whereas the real parameter keeps them
            ' in its Precision and Scale properties.
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            SourceVersion = srcVersion
            _value = value
        End Sub

        Public Property OleDbType As OleDbType
            Get
                ' A type that was never set reads as VarWChar whatever Value holds, while the real
                ' parameter reports the type inferred from its value.
                Return _type
            End Get
            Set(ByVal value As OleDbType)
                _type = value
                _typeSet = True
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                Select Case _type
                    Case OleDbType.Double : Return DbType.Double
                    ' DBDate reports DateTime here, where the real parameter reports DbType.Date.
                    Case OleDbType.Date, OleDbType.DBDate : Return DbType.DateTime
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.VarBinary : Return DbType.Binary
                    Case Else : Return DbType.String
                End Select
            End Get
            Set(ByVal value As DbType)
                Select Case value
                    ' Many DbType values fall onto a few types: Single, Decimal and Currency
                    ' become Double, every integer width becomes Integer, and DbType.Date becomes
                    ' Date rather than DBDate. The real setter keeps a distinct OleDbType for each
                    ' of these.
                    Case DbType.Double, DbType.Single, DbType.Decimal, DbType.Currency, DbType.VarNumeric : OleDbType = OleDbType.Double
                    Case DbType.Date, DbType.DateTime, DbType.DateTime2, DbType.DateTimeOffset, DbType.Time : OleDbType = OleDbType.Date
                    Case DbType.Boolean : OleDbType = OleDbType.Boolean
                    Case DbType.Byte, DbType.SByte, DbType.Int16, DbType.Int32, DbType.Int64, DbType.UInt16, DbType.UInt32, DbType.UInt64 : OleDbType = OleDbType.Integer
                    Case DbType.Binary : OleDbType = OleDbType.VarBinary
                    Case Else : OleDbType = OleDbType.VarWChar
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _type = OleDbType.VarWChar
            _typeSet = False
        End Sub

        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
            End Set
        End Property

        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current

        ''' <summary>The value as SQLite gets it, converted the way the OLE DB provider converts it: a type
        ''' never set is taken from the value when the command runs; dates become the one fixed text.</summary>
        Friend Function SqliteValue() As Object
            Dim v As Object = _value
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            Dim t As OleDbType = _type
            If Not _typeSet Then
                If TypeOf v Is Date Then
                    t = OleDbType.Date
                ElseIf TypeOf v Is Boolean Then
                    t = OleDbType.Boolean
                ElseIf TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
                    t = OleDbType.Double
                ElseIf TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then
                    t = OleDbType.Integer
                ElseIf TypeOf v Is Byte() Then
                    t = OleDbType.VarBinary
                End If
            End If
            Try
                Select Case t
                    Case OleDbType.DBDate : Return JetSql.DateText(CDate(v).Date)
                    Case OleDbType.Date : Return JetSql.DateText(CDate(v))
                    Case OleDbType.Boolean : Return If(CBool(v), 1, 0)
                    Case OleDbType.Double : Return CDbl(v)
                    Case OleDbType.Integer : Return CLng(v)
                    Case OleDbType.VarBinary : Return v
                    Case Else
                        If TypeOf v Is Date Then
                            Dim d As Date = CDate(v)
                            Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
                        End If
                        Return CStr(v)
                End Select
            Catch ex As Exception
                Throw New OleDbException("Data type mismatch in criteria expression. (" & ParameterName & ")", -2147217913, ex)
            End Try
        End Function
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _list As New List(Of OleDbParameter)

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            ' Nothing, and a parameter that is already held, are both accepted; the real
            ' collection throws ArgumentNullException or ArgumentException.
            _list.Add(value)
            Return value
        End Function

        Public Overrides Function Add(ByVal value As Object) As Integer
            Add(DirectCast(value, OleDbParameter))
            Return _list.Count - 1
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, size))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overloads Sub AddRange(ByVal values As OleDbParameter())
            _list.AddRange(values)
        End Sub

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each p As Object In values
                Add(p)
            Next
        End Sub

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return _list(index)
            End Get
            Set(ByVal value As OleDbParameter)
                _list(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                Dim i As Integer = IndexOf(parameterName)
                If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
                Return _list(i)
            End Get
            Set(ByVal value As OleDbParameter)
                ' A missing name reaches the list as index -1 and throws
                ' ArgumentOutOfRangeException, where the real collection throws
                ' IndexOutOfRangeException.
                _list(IndexOf(parameterName)) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Overrides Sub Clear()
            _list.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return _list.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return _list.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return _list.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            _list.Insert(index, DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            _list.Remove(DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            _list.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            _list.RemoveAt(IndexOf(parameterName))
        End Sub

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            DirectCast(_list, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _list.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return _list(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return Item(parameterName)
        End Function

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            _list(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            _list(IndexOf(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _list
            End Get
        End Property
    End Class

End Namespace
