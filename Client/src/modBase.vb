Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports System.Math
Imports Quanevo.GIS.Utilities

Module modBase
    ''' <summary>
    ''' Reads the first line of SYS.config from a path relative to the current working directory. On
    ''' any failure it shows two message boxes and falls back to the current calendar year as text.
    ''' An empty file makes ReadLine return Nothing, which is passed on.
    ''' </summary>
    Public Function GetConfigYear() As String
        Dim strReadString As String
        Try
            Dim strNewPathFile As String = "..\config\SYS.config"
            Dim aFile As StreamReader
            aFile = New StreamReader(strNewPathFile)
            strReadString = aFile.ReadLine()
            aFile.Close()
        Catch ex As Exception
            MsgBox("读取配置数据失败！", , )
            MsgBox(ex.Message, , )
            strReadString = Year(Now())
        End Try
        Return strReadString
    End Function
    ''' <summary>
    ''' Reads the same SYS.config as GetConfigYear but returns its second line. If an exception
    ''' occurs, the function ends without a Return and yields Nothing.
    ''' </summary>
    Public Function GetCompressLevel() As String
        Dim strReadString, strReadString2 As String
        Try
            Dim strNewPathFile As String = "..\config\SYS.config"
            Dim aFile As StreamReader
            aFile = New StreamReader(strNewPathFile)
            strReadString = aFile.ReadLine()
            strReadString2 = aFile.ReadLine()
            aFile.Close()
            ' In VB, Nothing = "" is True, so a file with only one line also gets the default,
            ' which is converted to the string "6".
            If strReadString2 = "" Then
                Return 6
            Else
                Return strReadString2
            End If
        Catch ex As Exception
            MsgBox("读取配置数据失败！", , )
            MsgBox(ex.Message, , )
        End Try
    End Function
    ''' <summary>
    ''' Reads the first line of UpdateUrl.config; after reporting a failure it returns Nothing.
    ''' </summary>
    Public Function GetUpdataUrl() As String
        Dim strReadString As String
        Try
            Dim strNewPathFile As String = "..\config\UpdateUrl.config"
            Dim aFile As StreamReader
            aFile = New StreamReader(strNewPathFile)
            strReadString = aFile.ReadLine()
            aFile.Close()
            Return strReadString
        Catch ex As Exception
            MsgBox("读取配置数据失败！", , )
            MsgBox(ex.Message, , )
        End Try
    End Function
    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a single-quoted SQL literal: O'Neil
    ''' becomes O''Neil, and text without quotes comes back unchanged.
    ''' </summary>
    Public Function S2D(ByVal sSQL As String) As String
        '转换SQL语句中的特殊字符为数据库中支持的字符
        If InStr(sSQL, "'") <> 0 Then
            '表示字符串包含'
            S2D = Replace(sSQL, "'", "''")
        Else
            S2D = sSQL
        End If
    End Function

    ''' <summary>
    ''' The text is hashed as bytes in the machine's default ANSI code page, so non-ASCII input can
    ''' hash differently on machines with different code pages. BitConverter gives "0A-1B-…", which
    ''' becomes a 32-character lowercase hex string such as "0a1b…".
    ''' </summary>
    Public Function GetMD5Str(ByVal password As String) As String
        Dim md5 As System.Security.Cryptography.MD5CryptoServiceProvider = New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim result As Byte() = md5.ComputeHash(System.Text.Encoding.Default.GetBytes(password))
        Return System.BitConverter.ToString(result).Replace("-", "").ToLower()
    End Function
    ''' <summary>
    ''' Queries through the shared gDataOperator, which must be assigned first. Only the first row's
    ''' first column is used, and "未知" is returned when nothing matches.
    ''' </summary>
    Public Function FromDistcode2Name(ByVal strDistcode As String) As String
        Dim datset As DataSet = gDataOperator.GetDS("SELECT distname FROM ts_district WHERE distcode = '" + S2D(strDistcode) + "'")
        If datset.Tables(0).Rows.Count <> 0 Then
            Return datset.Tables(0).Rows(0).Item(0)
        Else
            Return "未知"
        End If
    End Function
    Public Function GetCountyName() As String
        ' Takes the first district whose code is six characters long; if several match, the
        ' database's row order decides which one.
        Dim datset As DataSet = gDataOperator.GetDS("SELECT distname FROM ts_district WHERE len(distcode) = 6")
        If datset.Tables(0).Rows.Count <> 0 Then
            Return datset.Tables(0).Rows(0).Item(0)
        Else
            Return "未知"
        End If
    End Function
    Public Function FromSTQWName(ByVal strcodeID As String) As String
        ' Matches the code ID only within the dictionary class 生态区位分类, so the same ID in another
        ' class is ignored.
        Dim datset As DataSet = gDataOperator.GetDS("SELECT codename FROM TS_CODEDICTIONARY WHERE codeID='" + S2D(strcodeID) + "' and ClASSID='生态区位分类'")
        If datset.Tables(0).Rows.Count <> 0 Then
            Return datset.Tables(0).Rows(0).Item(0)
        Else
            Return "未知"
        End If
    End Function
    ''' <summary>
    ''' The True argument appends rather than overwrites, and there is no Try, so I/O errors such as
    ''' a lack of write access reach the caller.
    ''' </summary>
    Public Sub WriteCurrentTime()
        '记录错误日志，写入日期
        Dim FileName As String = "C:\log.txt"
        Dim sw As StreamWriter
        sw = New StreamWriter(FileName, True, System.Text.Encoding.Default)
        sw.WriteLine(Now)
        sw.Flush()
        sw.Close()
    End Sub
    ''' <summary>
    ''' Appends one line per call to a fixed file in the same way as WriteCurrentTime, with no
    ''' timestamp added.
    ''' </summary>
    Public Sub WriteDebugString(ByVal DebugString As String)

        '记录错误日志，写入日期
        Dim FileName As String = "C:\DebugLog.txt"
        Dim sw As StreamWriter
        sw = New StreamWriter(FileName, True, System.Text.Encoding.Default)
        sw.WriteLine(DebugString)
        sw.Flush()
        sw.Close()
    End Sub
End Module
