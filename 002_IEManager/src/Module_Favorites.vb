' Collects Internet shortcut files under the current user's Favorites folder into a ListView and
' checks whether their URLs answer. GetFavorites walks the folder tree depth-first, reading the
' URL key of each file and adding one row per file while updating a status label. One
' CheckFavorites object is built per URL with the row index and the checker form. Its Check method
' makes an HTTP request under the module-level timeout settings, then reports the IP, a flag and a
' status text back through WriteListView.
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Net.Sockets
Module Module_Favorites

    ''' <summary>
    ''' Only when this is True, and the timeout is nonzero, is a request timeout set; otherwise
    ''' HttpWebRequest keeps its own default.
    ''' </summary>
    Public blnTimeout As Boolean                        '是否判断超时
    ''' <summary>
    ''' CheckFavorites.Check converts this with CShort, so values above 32767 overflow.
    ''' </summary>
    Public intTimeout As Integer = 5000                 '超时的时间，单位毫秒
    Public byteThreadNum As Byte = 5                    '默认使用5个线程
    Public delType As String = "回收站"                 '清理垃圾的方式

    ''' <summary>
    ''' 获取收藏夹里的URL收藏信息
    ''' </summary>
    ''' <remarks></remarks>
    Public Class GetFavorites

        ''' <summary>
        ''' Reusable row buffer with upper bound 5, so six slots; only indexes 0 to 4 are filled,
        ''' and each new ListViewItem takes its texts from it.
        ''' </summary>
        Dim arrItem(5) As String
        Dim objLVI As ListViewItem
        Dim FavPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)  '获取当前用户收藏夹的url目录
        ''' <summary>
        ''' Never reset, so a second GetAllFavFiles call on the same instance keeps counting from
        ''' the earlier total.
        ''' </summary>
        Dim gotFavCount As Integer

        ''' <summary>
        ''' 遍历收藏夹目录树及文件，将IE收藏夹里的文件信息写入ListView
        ''' </summary>
        Sub GetAllFavFiles(ByVal ListViewName As System.Windows.Forms.ListView, ByVal ImageListName As System.Windows.Forms.ImageList, ByVal FileType As String, ByVal statusLabelItem As DevComponents.DotNetBar.LabelItem)
            ' Files of the Favorites root are added before the whole subtree;
            ' BeginUpdate/EndUpdate hold repainting of the list for the scan.
            ListViewName.BeginUpdate()
            ListViewName.SmallImageList = ImageListName
            ScanCurrentDirFile(ListViewName, FavPath, FileType, statusLabelItem)
            ScanChildDir(ListViewName, FavPath, FileType, statusLabelItem)
            ListViewName.EndUpdate()
        End Sub

        ''' <summary>
        ''' 扫描当前目录下的文件
        ''' </summary>
        ''' <param name="ListViewName"></param>
        ''' <param name="strCurrentDirName"></param>
        ''' <param name="FileType"></param>
        ''' <param name="statusLabelItem"></param>
        ''' <remarks></remarks>
        Private Sub ScanCurrentDirFile(ByVal ListViewName As System.Windows.Forms.ListView, ByVal strCurrentDirName As String, ByVal FileType As String, ByVal statusLabelItem As DevComponents.DotNetBar.LabelItem)
            ' FileType is the Directory.GetFiles search pattern; GetFiles sits outside the Try, so
            ' an unreadable directory throws to the caller, while a failure on one file only skips
            ' that row.
            For Each strFiles As String In Directory.GetFiles(strCurrentDirName, FileType)
                Try
                    arrItem(0) = System.IO.Path.GetFileNameWithoutExtension(strFiles)       '默认文件名
                    arrItem(1) = GetFileURL(strFiles)                                       '从文件中读取URL
                    arrItem(2) = ""                                                         '默认IP
                    arrItem(3) = ""                                                         '默认类型
                    arrItem(4) = strFiles                                                   '默认文件全路径名
                    objLVI = New ListViewItem(arrItem)
                    ' Index 0 refers to the first image of the ImageList assigned in
                    ' GetAllFavFiles.
                    objLVI.ImageIndex = 0
                    ListViewName.Items.Add(objLVI)
                    gotFavCount += 1
                    statusLabelItem.Text = "已获取" & gotFavCount & "个收藏夹中的网址"
                    Application.DoEvents()   '否则界面会卡住
                Catch
                End Try
            Next
        End Sub

        ''' <summary>
        ''' 遍历子目录，递归
        ''' </summary>
        ''' <param name="ListViewName"></param>
        ''' <param name="strCurrentDir"></param>
        ''' <param name="FileType"></param>
        ''' <param name="statusLabelItem"></param>
        ''' <remarks></remarks>
        Private Sub ScanChildDir(ByVal ListViewName As System.Windows.Forms.ListView, ByVal strCurrentDir As String, ByVal FileType As String, ByVal statusLabelItem As DevComponents.DotNetBar.LabelItem)
            ' Pre-order recursion: for Favorites\A\B the order is root files, A's files, B's
            ' files, then A's next sibling.
            For Each strDirectoryName As String In Directory.GetDirectories(strCurrentDir)
                ScanCurrentDirFile(ListViewName, strDirectoryName, FileType, statusLabelItem)
                ScanChildDir(ListViewName, strDirectoryName, FileType, statusLabelItem)
                Application.DoEvents()
            Next
        End Sub

        ''' <summary>
        ''' 获取单个文件中的URL信息
        ''' </summary>
        ''' <param name="URLFile">具体的URL文件路径</param>
        ''' <returns></returns>
        Private Function GetFileURL(ByVal URLFile As String) As String
            ' Reads the URL value from the InternetShortcut section of the shortcut file.
            Return PCL.MyClsAccessINI.INIRead(URLFile, "InternetShortcut", "URL")
        End Function

    End Class

    ''' <summary>
    ''' 检测收藏夹的死链接
    ''' </summary>
    ''' <remarks></remarks>
    Public Class CheckFavorites
        Private iPostion As Integer
        Private cParentFrm As frmFavoritesChecker
        Private strURL As String
        Public Sub New(ByVal LivPostion As Integer, ByRef iCaller As Form, ByVal URL As String)
            ' The caller must be a frmFavoritesChecker; CType throws InvalidCastException for any
            ' other form.
            cParentFrm = CType(iCaller, frmFavoritesChecker)
            strURL = URL
            iPostion = LivPostion
        End Sub
        Public Sub Check()
            ' Three outcomes: "OK" (status 200) resolves the host's IP; "NoHttp" marks a non-http
            ' link unflagged; any other text, another status name or an exception message, is
            ' written with the flag True.
            Dim StrResult As String = IsWebAccessible(strURL, CShort(intTimeout))
            If StrResult = "OK" Then
                Dim IP As String = HostNameToIP(URLToHostName(strURL))                                  '通过主机名获得IP地址
                ' CShort limits the row index to 32767; larger rows overflow.
                cParentFrm.WriteListView(CShort(iPostion), IP, False, StrResult)               '写入ListView
            ElseIf StrResult = "NoHttp" Then
                cParentFrm.WriteListView(CShort(iPostion), "", False, "不是http协议")            '写入ListView
            Else
                cParentFrm.WriteListView(CShort(iPostion), "", True, StrResult)                '写入ListView
            End If
        End Sub

        '根据主机名获得IP地址
        Private Function HostNameToIP(ByVal hostName As String) As String
            Try
                Dim HostEntry As IPHostEntry = Dns.GetHostEntry(hostName)
                ' The first resolved address is used; any lookup failure or empty list returns "".
                Return HostEntry.AddressList(0).ToString
            Catch ex As Exception
                Return ""
            End Try
        End Function

        '把形如 http://主机名/ 的链接转换为主机名
        Private Function URLToHostName(ByVal URl As String) As String
            Dim HostName As String
            HostName = URl.Remove(0, URl.IndexOf("//") + 2)
            Dim SlashIndex As Integer = HostName.IndexOf("/")
            If SlashIndex < 0 Then Return HostName
            Return HostName.Substring(0, SlashIndex)
        End Function

        '判断是否为网站，返回网站状态码，通过状态码判断
        Private Function IsWebAccessible(ByVal NetUrl As String, ByVal intTimeOut As Short) As String
            Dim myHttpWebRequest As HttpWebRequest     '如果是http协议则使用此方式获取HTTP状态码
            Dim myHttpWebResponse As HttpWebResponse
            ' Compares only the first four characters case-insensitively, so "https" links also
            ' pass; NetUrl needs at least four characters for Substring.
            If NetUrl.Substring(0, 4).ToLower = "http" Then
                Try
                    myHttpWebRequest = CType(WebRequest.Create(NetUrl), HttpWebRequest)
                    ' Timeout is in milliseconds and arrives already converted to Short.
                    If blnTimeout AndAlso intTimeOut <> 0 Then myHttpWebRequest.Timeout = intTimeOut   '超时时间 
                    myHttpWebResponse = CType(myHttpWebRequest.GetResponse(), HttpWebResponse)
                    ' StatusCode.ToString yields the enum name, so 200 becomes "OK", the text
                    ' Check compares against.
                    Return myHttpWebResponse.StatusCode.ToString    '返回状态码
                Catch e As WebException       '返回异常信息
                    ' The error response is closed to free its connection, and the exception
                    ' message, such as a timeout or 404 text, is returned instead of a status
                    ' name.
                    If e.Response IsNot Nothing Then e.Response.Close()
                    Return e.Message
                Finally
                    ' Finally also runs after the Returns above; exceptions other than
                    ' WebException pass through to Check's caller.
                    If myHttpWebResponse IsNot Nothing Then myHttpWebResponse.Close()
                    myHttpWebRequest = Nothing
                    myHttpWebResponse = Nothing
                End Try
            Else
                '其他协议可用打开端口的方式来判断
                Return "NoHttp"
            End If
        End Function

    End Class

End Module
