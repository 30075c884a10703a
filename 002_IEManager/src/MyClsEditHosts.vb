' Reads the Windows hosts file into a ListView and rewrites it from the list, and separately
' reports the machine's Internet connection state through wininet. ReadHostsFile turns each
' uncommented line into three columns: first token, rest of the line, and a validity mark that
' depends on IPIsValid. WriteDatFile overwrites the file with header lines plus the first two
' columns of each item. MyClsCheckInternetConnection calls InternetGetConnectedState on every
' query and tests its flag bits.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Text
Imports System.Net
Module Module_Hosts
    Public Class MyClsEditHosts

        ''' <summary>
        ''' SystemDirectory is typically C:\Windows\System32, giving the standard hosts path under
        ''' drivers\etc.
        ''' </summary>
        Dim HostsFile As String = System.Environment.SystemDirectory & "\drivers\etc\hosts"

        ''' <summary>
        ''' 将Hosts文件读入到ListView中，用制表符"\t"分开
        ''' </summary>
        Sub ReadHostsFile(ByVal ListViewName As ListView)
            Dim NodeData(2) As String  '定义三个数组值：域名、关联IP、有效否
            Dim StrLineData As String
            ' Reading and writing both use the ANSI code page, so non-ASCII text round-trips
            ' through the list.
            Dim FileReade As New System.IO.StreamReader(HostsFile, System.Text.Encoding.Default)       '以系统默认的代码页读入
            While FileReade.Peek >= 0
                StrLineData = FileReade.ReadLine
                If StrLineData <> "" Then
                    ' Only lines whose very first character is "#" are skipped; indented comments
                    ' are parsed as entries.
                    If StrLineData.StartsWith("#") = False Then
                        Dim a() As String
                        Try
                            a = StrLineData.Split(" ")
                            If a.Length > 1 Then
                                If IPIsValid(Trim(a(0))) = False Then                                                 '如果第一个元素不是一个合法的IP
                                    a = StrLineData.Split(vbTab)                                   '换用制表符（tab）分开
                                End If
                            Else
                                a = StrLineData.Split(vbTab)                                       '换用制表符（tab）分开
                            End If
                            NodeData(0) = Trim(a(0))
                            NodeData(1) = Trim(StrLineData.Replace(NodeData(0), "").Replace(vbTab, ""))
                            ' Marked "是" only when both columns are non-empty and the first passes
                            ' the IPv4 check; otherwise "否" and shown in red.
                            If NodeData(0) <> "" AndAlso NodeData(1) <> "" AndAlso IPIsValid(NodeData(0)) = True Then  '数据不为空，且IP合法
                                NodeData(2) = "是"
                            Else
                                NodeData(2) = "否"
                            End If
                            Dim lvw As New ListViewItem(NodeData)
                            If NodeData(2) = "否" Then lvw.ForeColor = Color.Red
                            ListViewName.Items.Add(lvw)
                        Catch ex As Exception

                        End Try
                        ' Cleared between lines; the third slot is always reassigned, and the
                        ' added item already holds its own texts.
                        NodeData(0) = ""
                        NodeData(1) = ""
                    End If
                End If
            End While
            FileReade.Close()
        End Sub

        ''' <summary>
        ''' 根据ListView的记录数据重写Hosts文件，用制表符"\t"分开
        ''' </summary>
        ''' <param name="ListViewName"></param>
        ''' <remarks></remarks>
        Sub WriteDatFile(ByVal ListViewName As ListView)
            ' False overwrites the file; if it cannot be opened for writing, the exception leaves
            ' before the Try.
            Dim FileWriter As New System.IO.StreamWriter(HostsFile, False, System.Text.Encoding.Default)       '以系统默认的代码页覆盖写入
            FileWriter.WriteLine("# 此hosts文件已被<WinXP总管>重写")
            FileWriter.WriteLine("# ******************************************")
            FileWriter.WriteLine("# IP地址  　　    主机名称")
            Try
                For Each lvw As ListViewItem In ListViewName.Items
                    ' Only the first two columns are written, joined by four spaces; the validity
                    ' column is dropped, red rows are still written, and comments skipped when
                    ' reading are not restored.
                    FileWriter.WriteLine(lvw.Text & "    " & lvw.SubItems(1).Text)
                Next
            Catch ex As Exception

            Finally
                ' Closed in Finally so the file handle is released even if an item lacks a second
                ' subitem.
                FileWriter.Close()
            End Try
        End Sub

        ''' <summary>
        ''' 利用正则表达式判断ip地址的合法性
        ''' </summary>
        ''' <param name="strIP">需验证的IP字符串，形式为192.168.0.4</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Function IPIsValid(ByVal strIP As String) As Boolean
            ' Exit Function here returns the default False for an empty string.
            If strIP = "" Then Exit Function
            Dim strRegex As String = "^((\d|[1-9]\d|2[0-4]\d|25[0-5]|1\d\d)(?:\.(\d|[1-9]\d|2[0-4]\d|25[0-5]|1\d\d)){3})$"
            Return Regex.IsMatch(strIP, strRegex)
        End Function

        ''' <summary>
        ''' 根据主机名获得IP地址
        ''' </summary>
        Function HostNameToIP(ByVal HostName As String) As String
            Try
                ' The first address is returned; any lookup failure falls through to "".
                Dim HostEntry As IPHostEntry = Dns.GetHostEntry(HostName)
                Return HostEntry.AddressList(0).ToString
            Catch ex As Exception
            End Try
            Return ""
        End Function

    End Class

    ''' <summary>
    ''' Holds no state; each method queries the current connection state afresh.
    ''' </summary>
    Public Class MyClsCheckInternetConnection

        'API函数声明
        Public Declare Function InternetGetConnectedState Lib "wininet.dll" (ByRef lpdwFlags As Integer, ByVal dwReserved As Integer) As Integer

        Public Const ModemConnection As Integer = &H1

        Public Const LanConnection As Integer = &H2

        Public Const ProxyConnection As Integer = &H4

        Public Const ModemConnectionIsBusy As Integer = &H8

        Public Const RasInstalled As Integer = &H10

        Public Const InternetIsOffline As Integer = &H20

        Public Const InternetConnectionIsConfigured As Integer = &H40

        Public Function IsLanConnection() As Boolean
            Dim iFlags As Integer
            ' The return value is ignored here; only the LAN bit of the flags decides the result.
            InternetGetConnectedState(iFlags, 0)
            Return (iFlags And LanConnection) <> 0
        End Function

        Public Function IsModemConnection() As Boolean
            Dim iFlags As Integer
            InternetGetConnectedState(iFlags, 0)
            Return (iFlags And ModemConnection) <> 0
        End Function

        Public Function IsProxyConnection() As Boolean
            Dim iFlags As Integer
            InternetGetConnectedState(iFlags, 0)
            Return (iFlags And ProxyConnection) <> 0
        End Function

        Public Function IsConnected() As Boolean
            Dim iFlags As Integer = 0
            ' Uses only the API return value, not the flags.
            Return InternetGetConnectedState(iFlags, 0) <> 0
        End Function

        Public Function IsRasInstalled() As Boolean
            Dim iFlags As Integer
            InternetGetConnectedState(iFlags, 0)
            Return (iFlags And RasInstalled) <> 0
        End Function

        Public Function ConnectionTypeMsg() As String
            Dim strMsg As String = ""
            Dim iFlags As Integer
            ' Each set bit appends one line in fixed order: flags &H52 (configured, LAN, RAS) give
            ' three lines.
            If InternetGetConnectedState(iFlags, 0) <> 0 Then
                If (iFlags And InternetConnectionIsConfigured) <> 0 Then
                    strMsg = strMsg + "已经配置了Internet连接." & Environment.NewLine
                End If
                If (iFlags And LanConnection) <> 0 Then
                    strMsg = strMsg + "经由局域网连接Internet." & Environment.NewLine
                End If
                If (iFlags And ProxyConnection) <> 0 Then
                    strMsg = strMsg + ", 通过代理服务器连接." & Environment.NewLine
                End If
                If (iFlags And ModemConnection) <> 0 Then
                    strMsg = strMsg + "拨号上Internet." & Environment.NewLine
                End If
                If (iFlags And InternetIsOffline) <> 0 Then
                    strMsg = strMsg + "当前已断开Internet连接." & Environment.NewLine
                End If
                If (iFlags And ModemConnectionIsBusy) <> 0 Then
                    strMsg = strMsg & "Modem忙,没有连接上Internet." & Environment.NewLine
                End If
                If (iFlags And RasInstalled) <> 0 Then
                    strMsg = strMsg + "本地系统已经安装了远程访问服务." & Environment.NewLine
                End If
            Else
                ' Replaces the message with a single line that has no trailing newline.
                strMsg = "您当前没有连接网络."
            End If
            Return strMsg
        End Function

    End Class
End Module
