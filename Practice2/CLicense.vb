''' <summary>
''' The licence of this program on this PC, kept in its own table of the lap database:
''' license_info(app_code INTEGER PRIMARY KEY, pc_id TEXT, expire_date TEXT 'yyyy-MM-dd',
''' last_use TEXT 'yyyy-MM-dd HH:mm:ss'), one row per program. Only the licence service grants
''' pc_id and expire_date.
''' </summary>
Public Class CLicense
    Public Enum AppCodeType
        Practice
    End Enum

    Private Const DateFormat As String = "yyyy-MM-dd"
    Private Const TimeFormat As String = "yyyy-MM-dd HH:mm:ss"

    Private mCon As System.Data.SQLite.SQLiteConnection
    Private mAppCode As AppCodeType

    ''' <summary>
    ''' This PC's id: its name and the lowest address of its network cards.
    ''' </summary>
    Public ReadOnly PCId As String

    ''' <summary>
    ''' pCon need not be open yet; it is open when any other member is called.
    ''' </summary>
    Public Sub New(pCon As System.Data.SQLite.SQLiteConnection, pAppCode As AppCodeType)
        Dim macStr As String = ""

        mCon = pCon
        mAppCode = pAppCode

        For Each nic As Net.NetworkInformation.NetworkInterface In Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            Dim addr As String = nic.GetPhysicalAddress().ToString()
            If addr.Trim("0"c) <> "" AndAlso (macStr = "" OrElse String.CompareOrdinal(addr, macStr) < 0) Then
                macStr = addr
            End If
        Next
        PCId = Environment.MachineName & "-" & macStr
    End Sub

    ''' <summary>
    ''' False when the PC clock is before the last use recorded by SetLastUse.
    ''' </summary>
    Public Function ChkPCDate() As Boolean
        Dim lastUse As String = ReadValue("last_use")

        Return lastUse = "" OrElse Now >= DateTime.ParseExact(lastUse, TimeFormat, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' False with no registered licence or after its expiry date.
    ''' </summary>
    Public Function ChkExpireDate() As Boolean
        Dim expireDate As String = ReadValue("expire_date")

        Return expireDate <> "" AndAlso Today <= DateTime.ParseExact(expireDate, DateFormat, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' False unless the licence was made out for this PC.
    ''' </summary>
    Public Function ChkSID() As Boolean
        Return ReadValue("pc_id") = PCId
    End Function

    Public Sub SetLastUse()
        WriteValue("last_use", Now.ToString(TimeFormat))
    End Sub

    Public ReadOnly Property LicenseText As String
        Get
            Dim expireDate As String = ReadValue("expire_date")

            If expireDate = "" Then
                Return "No license"
            End If
            Return "Licensed until " & expireDate
        End Get
    End Property

    ''' <summary>
    ''' Posts the pass code and this PC's id to the licence service. Its answer is the result,
    ''' followed on a grant by the expiry date and the PC id, which are stored: 0 registered,
    ''' 1 wrong pass code, 2 this PC not licensed, -1 no network.
    ''' </summary>
    Public Function LicecseRegistPost(pPassCode As String) As Integer
        Dim answer As String = CNetwork.PostService("license", "app", mAppCode.ToString, "pass", pPassCode, "pc", PCId)
        Dim fields() As String

        If answer Is Nothing Then
            Return -1
        End If
        fields = answer.Split(New Char() {" "c, vbCr(0), vbLf(0)}, StringSplitOptions.RemoveEmptyEntries)
        If CInt(fields(0)) = 0 Then
            WriteValue("expire_date", fields(1))
            WriteValue("pc_id", fields(2))
        End If
        Return CInt(fields(0))
    End Function

    ''' <summary>
    ''' A command on the licence table, created when missing, with @app set to this program.
    ''' </summary>
    Private Function NewCommand(pSql As String) As System.Data.SQLite.SQLiteCommand
        Dim cmd As New System.Data.SQLite.SQLiteCommand("CREATE TABLE IF NOT EXISTS license_info(app_code INTEGER PRIMARY KEY, pc_id TEXT, expire_date TEXT, last_use TEXT)", mCon)

        cmd.ExecuteNonQuery()
        cmd.CommandText = pSql
        cmd.Parameters.AddWithValue("@app", CInt(mAppCode))
        Return cmd
    End Function

    ''' <summary>
    ''' "" when there is no row or no value.
    ''' </summary>
    Private Function ReadValue(pColumn As String) As String
        Using cmd As System.Data.SQLite.SQLiteCommand = NewCommand("SELECT " & pColumn & " FROM license_info WHERE app_code = @app")
            Dim value As Object = cmd.ExecuteScalar()
            If value Is Nothing OrElse IsDBNull(value) Then
                Return ""
            End If
            Return CStr(value)
        End Using
    End Function

    Private Sub WriteValue(pColumn As String, pValue As String)
        Using cmd As System.Data.SQLite.SQLiteCommand = NewCommand("INSERT OR IGNORE INTO license_info(app_code) VALUES(@app); UPDATE license_info SET " & pColumn & " = @value WHERE app_code = @app")
            cmd.Parameters.AddWithValue("@value", pValue)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
