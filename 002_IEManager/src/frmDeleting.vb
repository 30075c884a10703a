Imports Microsoft.Win32

Public Class frmDeleting
    Public Shared objFrmAddons As frmPlugin
    Private addonList As ListView

    Private SubKeyName As String
    Private EndSubKeyName As String
    Private CLSName As String
    Private FileName As String

    Public Sub New(ByVal listViewName As ListView, ByVal SubKeyName As String, ByVal EndSubKeyName As String, ByVal CLSName As String, ByVal FileName As String)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        addonList = listViewName
        Me.SubKeyName = SubKeyName
        Me.EndSubKeyName = EndSubKeyName
        Me.CLSName = CLSName
        Me.FileName = FileName
    End Sub

    Private Sub frmDeleting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case Me.addonList.Name

            ' These lists allow registry removal only. Both file options are disabled, and
            ' rbDelReg starts checked.
            Case "livActiveX", "livButtons", "livContextMenu"
                rbDelRegAndFile.Enabled = False
                chkUnDll.Enabled = False
        End Select
    End Sub

    Private Sub btnXOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXOK.Click
        ' The list view's designer Name picks which registry keys are removed. A Name matching no
        ' case removes nothing from the registry, but DeleteFile still runs.
        Select Case Me.addonList.Name

            Case "livActiveX"
                'This code deletes all the entries under the HKEY_CURRENT_USER
                GlobalClass.DeleteSubKeys(Registry.CurrentUser, SubKeyName + "\" + EndSubKeyName, "")

                'Deletes all the entries under the HKEY_LOCAL_MACHINE
                GlobalClass.DeleteSubKeys(Registry.LocalMachine, SubKeyName + "\" + EndSubKeyName, "")
                'Deletes all the CLSID entries under the HKEY_LOCAL_MACHINE
                GlobalClass.DeleteSubKeys(Registry.LocalMachine, "SOFTWARE\Classes\CLSID\" + CLSName, "")
                'Deletes all the entries under the HKEY_CLASSES_ROOT
                GlobalClass.DeleteSubKeys(Registry.ClassesRoot, "CLSID\" + CLSName, "")
            Case "livBHOs"
                'Deletes all the entries under the HKEY_LOCAL_MACHINE
                GlobalClass.DeleteSubKeys(Registry.LocalMachine, SubKeyName + "\" + EndSubKeyName, "")
                'Deletes all the entries under the HKEY_CLASSES_ROOT
                GlobalClass.DeleteSubKeys(Registry.ClassesRoot, "CLSID\" + CLSName, "")
            ' Here EndSubKeyName is passed as the separate third argument instead of being joined
            ' onto the path.
            Case "livToolbars"
                'Delete Key
                GlobalClass.DeleteSubKeys(Registry.LocalMachine, SubKeyName, EndSubKeyName)
                'Delete KeyName2 of HKEY_CLASSES_ROOT
                GlobalClass.DeleteSubKeys(Registry.ClassesRoot, "CLSID\" + CLSName, "")
            Case "livBands"
                'Deletes all the entries under the HKEY_CLASSES_ROOT
                GlobalClass.DeleteSubKeys(Registry.ClassesRoot, SubKeyName + "\" + EndSubKeyName, "")
            Case "livButtons"
                'Deletes all the entries under the HKEY_LOCAL_MACHINE
                GlobalClass.DeleteSubKeys(Registry.LocalMachine, SubKeyName + "\" + EndSubKeyName, "")
            Case "livMenus"
                GlobalClass.DeleteSubKeys(Registry.LocalMachine, SubKeyName + "\" + EndSubKeyName, "")
            Case "livContextMenu"
                ' This list joins CLSName onto the path, not EndSubKeyName.
                GlobalClass.DeleteSubKeys(Registry.CurrentUser, SubKeyName + "\" + CLSName, "")
        End Select

        DeleteFile()

        ' 전역변수 초기화
        GlobalClass.IsActiveCrurrKey = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' An empty FileName means no file action. The checkbox and the radio button are checked
    ''' separately, so with both selected the rename runs before the delete.
    ''' </summary>
    Private Sub DeleteFile()
        If chkUnDll.Checked Then
            If Me.FileName <> "" Then
                GlobalClass.ReNameDLLFile(Me.FileName)
            End If
        End If
        Application.DoEvents()

        If rbDelRegAndFile.Checked Then
            If Me.FileName <> "" Then
                ' A delete failure is shown, and the dialog still closes.
                Try
                    GlobalClass.DeleteDLLFile(Me.FileName)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub

    Private Sub btnXCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXCancel.Click
        Me.Close()
    End Sub
End Class
