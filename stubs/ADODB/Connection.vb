' Stand-in for the ADODB COM library, written for this project: Connection keeps one open
' MySqlConnection, opened from the ODBC-style connection string the program builds.

Imports MySql.Data.MySqlClient

Public Class Connection
    Private mConn As MySqlConnection

    ''' <summary>The ODBC-style string, e.g. "DRIVER={...};SERVER=h;PORT=3306;DATABASE=d;UID=u;PWD=p;OPTION=35".</summary>
    Public Property ConnectionString As String = ""

    ''' <summary>ObjectStateEnum.adStateOpen (1) while open, else adStateClosed (0).</summary>
    Public ReadOnly Property State As Integer
        Get
            If mConn IsNot Nothing AndAlso mConn.State = System.Data.ConnectionState.Open Then
                Return ObjectStateEnum.adStateOpen
            End If
            Return ObjectStateEnum.adStateClosed
        End Get
    End Property

    ''' <summary>Opens the connection; raises when the server cannot be reached or refuses the login.</summary>
    Public Sub Open(Optional ByVal ConnectionString As String = "")
        If State = ObjectStateEnum.adStateOpen Then
            Throw New InvalidOperationException("Operation is not allowed when the object is open.")
        End If
        If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
        Dim conn As New MySqlConnection(ToMySqlConnectionString(Me.ConnectionString))
        Try
            conn.Open()
        Catch
            conn.Dispose()
            Throw
        End Try
        mConn = conn
    End Sub

    ''' <summary>Runs a statement (insert, update, delete...); nothing is returned.</summary>
    Public Sub Execute(ByVal CommandText As String)
        Using cmd As MySqlCommand = NewCommand(CommandText, Nothing)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' A MySqlCommand on this connection. Each ? outside quotes, backticks and comments binds, in
    ''' order, to the next of values (as @p0, @p1...).
    ''' </summary>
    Friend Function NewCommand(ByVal sql As String, ByVal values As IList(Of Object)) As MySqlCommand
        If State <> ObjectStateEnum.adStateOpen Then
            Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
        End If
        Dim count As Integer = 0
        If values IsNot Nothing Then count = values.Count
        Dim markers As Integer
        Dim text As String = NumberMarkers(sql, markers)
        If markers <> count Then
            Throw New ArgumentException("The command has " & markers & " ? marker(s) but " & count & " parameter(s).")
        End If
        Dim cmd As New MySqlCommand(text, mConn)
        For i As Integer = 0 To count - 1
            Dim v As Object = values(i)
            If v Is Nothing Then v = DBNull.Value
            cmd.Parameters.AddWithValue("@p" & i, v)
        Next
        Return cmd
    End Function

    ''' <summary>Replaces each positional ? with @p0, @p1... and counts them.</summary>
    Friend Shared Function NumberMarkers(ByVal sql As String, ByRef markers As Integer) As String
        Dim sb As New System.Text.StringBuilder()
        Dim quote As Char = Nothing     ' the quote (' " `) we are inside of, if any
        Dim i As Integer = 0
        markers = 0
        If sql Is Nothing Then sql = ""
        While i < sql.Length
            Dim c As Char = sql(i)
            Dim nxt As Char = If(i + 1 < sql.Length, sql(i + 1), Nothing)
            If quote <> Nothing Then
                sb.Append(c)
                If c = "\"c AndAlso quote <> "`"c AndAlso i + 1 < sql.Length Then
                    sb.Append(nxt) : i += 1
                ElseIf c = quote Then
                    quote = Nothing   ' a doubled quote just closes and reopens
                End If
            ElseIf c = "'"c OrElse c = """"c OrElse c = "`"c Then
                quote = c : sb.Append(c)
            ElseIf c = "#"c OrElse (c = "-"c AndAlso nxt = "-"c) Then
                Dim e As Integer = sql.IndexOf(vbLf, i)
                If e < 0 Then e = sql.Length - 1
                sb.Append(sql, i, e - i + 1) : i = e
            ElseIf c = "/"c AndAlso nxt = "*"c Then
                Dim e As Integer = sql.IndexOf("*/", i + 2)
                e = If(e < 0, sql.Length - 1, e + 1)
                sb.Append(sql, i, e - i + 1) : i = e
            ElseIf c = "?"c Then
                sb.Append("@p").Append(markers) : markers += 1
            Else
                sb.Append(c)
            End If
            i += 1
        End While
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Turns "KEY=value;..." into a MySql.Data connection string. Keys are case-insensitive and
    ''' values trimmed; DRIVER, OPTION and unknown keys are ignored.
    ''' </summary>
    Friend Shared Function ToMySqlConnectionString(ByVal odbc As String) As String
        Dim b As New MySqlConnectionStringBuilder()
        For Each part As String In If(odbc, "").Split(";"c)
            Dim eq As Integer = part.IndexOf("="c)
            If eq < 0 Then Continue For
            Dim key As String = part.Substring(0, eq).Trim().ToUpperInvariant()
            Dim value As String = part.Substring(eq + 1).Trim()
            Select Case key
                Case "SERVER", "HOST" : b.Server = value
                Case "PORT" : If value <> "" Then b.Port = CUInt(value)
                Case "DATABASE", "DB" : b.Database = value
                Case "UID", "USER" : b.UserID = value
                Case "PWD", "PASSWORD" : b.Password = value
            End Select
        Next
        b.CharacterSet = "utf8mb4"
        b.SslMode = MySqlSslMode.Disabled
        b.AllowPublicKeyRetrieval = True   ' lets a MySQL 8 caching_sha2 login work without SSL
        b.AllowZeroDateTime = False
        b.ConvertZeroDateTime = True       ' zero dates come back as DateTime.MinValue
        b.TreatTinyAsBoolean = False       ' TINYINT(1) stays a number, as ADO gives it
        b.OldGuids = True                  ' CHAR(36) stays a string
        Return b.ConnectionString
    End Function
End Class
