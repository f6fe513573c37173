' Stand-in for the ADODB COM library, written for this project: Recordset reads every row on
' the client at Open, so RecordCount is the real count; Fields and Field read the current row.

Imports MySql.Data.MySqlClient

Public Class Recordset
    Friend Names As New List(Of String)
    Friend Rows As New List(Of Object())
    Friend Position As Integer
    Private mOpen As Boolean

    ''' <summary>Kept for callers; every recordset here is client-side.</summary>
    Public Property CursorLocation As CursorLocationEnum = CursorLocationEnum.adUseServer

    ''' <summary>Source is SQL text (with ActiveConnection given) or a Command (its own connection).</summary>
    Public Sub Open(ByVal Source As Object,
                    Optional ByVal ActiveConnection As Object = Nothing,
                    Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenForwardOnly,
                    Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockReadOnly)
        If mOpen Then Throw New InvalidOperationException("Operation is not allowed when the object is open.")
        ' CursorType and LockType are ignored here, so every recordset is a client-side snapshot
        ' read in full at Open.
        Dim cmd As MySqlCommand
        If TypeOf Source Is Command Then
            cmd = DirectCast(Source, Command).NewMySqlCommand()
        ElseIf TypeOf ActiveConnection Is Connection Then
            cmd = DirectCast(ActiveConnection, Connection).NewCommand(CStr(Source), Nothing)
        Else
            Throw New ArgumentException("Recordset.Open needs a Command or SQL text with a Connection.")
        End If
        Names.Clear()
        Rows.Clear()
        Using cmd
            Using r As MySqlDataReader = cmd.ExecuteReader()
                For i As Integer = 0 To r.FieldCount - 1
                    Names.Add(r.GetName(i))
                Next
                While r.Read()
                    Dim row(r.FieldCount - 1) As Object
                    For i As Integer = 0 To r.FieldCount - 1
                        row(i) = ToAdoValue(r.GetValue(i))
                    Next
                    Rows.Add(row)
                End While
            End Using
        End Using
        Position = 0
        mOpen = True
    End Sub

    ''' <summary>TIME becomes a Date on 1899-12-30; a GUID becomes its bytes; the rest as read.</summary>
    Private Shared Function ToAdoValue(ByVal v As Object) As Object
        If TypeOf v Is TimeSpan Then Return New DateTime(1899, 12, 30).Add(DirectCast(v, TimeSpan))
        If TypeOf v Is Guid Then Return DirectCast(v, Guid).ToByteArray()
        Return v
    End Function

    Public Sub Close()
        CheckOpen()
        mOpen = False
        Names.Clear()
        Rows.Clear()
    End Sub

    Public ReadOnly Property RecordCount As Integer
        Get
            CheckOpen()
            ' ADO gives -1 for a forward-only server-side cursor, the default here; this stub
            ' always gives the number of rows loaded at Open.
            Return Rows.Count
        End Get
    End Property

    Public ReadOnly Property EOF As Boolean
        Get
            CheckOpen()
            Return Position >= Rows.Count
        End Get
    End Property

    Public Sub MoveFirst()
        CheckOpen()
        If Rows.Count = 0 Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
        Position = 0
    End Sub

    Public Sub MoveLast()
        CheckOpen()
        If Rows.Count = 0 Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
        Position = Rows.Count - 1
    End Sub

    Public Sub MoveNext()
        CheckOpen()
        If Position >= Rows.Count Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
        Position += 1
    End Sub

    Public ReadOnly Property Fields As Fields
        Get
            CheckOpen()
            Return New Fields(Me)
        End Get
    End Property

    Friend Sub CheckOpen()
        If Not mOpen Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
    End Sub
End Class

Public Class Fields
    Private ReadOnly mRs As Recordset

    Friend Sub New(ByVal rs As Recordset)
        mRs = rs
    End Sub

    ''' <summary>The field by name (case-insensitive) or by 0-based position; raises if there is none.</summary>
    Default Public ReadOnly Property Item(ByVal Index As Object) As Field
        Get
            mRs.CheckOpen()
            Dim i As Integer = -1
            If TypeOf Index Is String Then
                i = mRs.Names.FindIndex(Function(n) String.Equals(n, CStr(Index), StringComparison.OrdinalIgnoreCase))
            ElseIf Index IsNot Nothing AndAlso IsNumeric(Index) Then
                i = CInt(Index)
            End If
            If i < 0 OrElse i >= mRs.Names.Count Then
                Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal: " & CStr(Index))
            End If
            Return New Field(mRs, i)
        End Get
    End Property
End Class

Public Class Field
    Private ReadOnly mRs As Recordset
    Private ReadOnly mIndex As Integer

    Friend Sub New(ByVal rs As Recordset, ByVal index As Integer)
        mRs = rs
        mIndex = index
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return mRs.Names(mIndex)
        End Get
    End Property

    ''' <summary>The value in the current row (DBNull.Value for NULL); raises at EOF.</summary>
    Public ReadOnly Property Value As Object
        Get
            mRs.CheckOpen()
            If mRs.Position >= mRs.Rows.Count Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Return mRs.Rows(mRs.Position)(mIndex)
        End Get
    End Property
End Class
