Imports System.Collections
Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Security.Principal
Imports System.Security.AccessControl

''' <summary>
''' RunInstaller(True) marks the class so that installer tooling finds it and calls Install during
''' setup.
''' </summary>
<RunInstaller(True)> Public Class Customise
    Inherits System.Configuration.Install.Installer

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The dialog text ends with this prefix, and Install appends "E-" plus the message ID padded
    ''' to three digits.
    ''' </summary>
    Private Const INSTALL_ERROR_MSG As String = "BRA医療費等明細ツールのインストール時にエラーが発生しました。ユーザーサポートにお問い合わせください。エラーコード："
    Private Const INSTALL_ERROR_TITLE As String = "インストールエラー"
    Private Const SHORTCUT_TITLE As String = "\BRA医療費等明細ツール"

    Private Const FNAME_INFO_LOG As String = "customise.log"

    '--- 環境変数 -----------------------------------------------------------------------
    Private Const NnxENVVAR_ALL_USERS_PROFILE As String = "ALLUSERSPROFILE"

    ''' 正常終了時の戻り値
    Private Const CODE_INFO_CUSTOMISE_SUCCESS As String = "0" ''INFO ログメッセージ コード
    ''' 異常終了時の戻り値
    Private Const CODE_ERROR_CUSTOMISE_UNSUCCESS As String = "99" ''ERROR  ログメッセージ コード
    ''' <summary>
    ''' These codes are the keys in messageMap and the MessageID values that Install reports, for
    ''' example "1" is shown as E-001.
    ''' </summary>
    Private Const CODE_ERROR_INITGLOBAL_FAILED As String = "1" ''ERROR  ログメッセージ コード
    Private Const CODE_ERROR_DESCTOP_FAILED As String = "2"  ''ERROR  ログメッセージ コード
    Private Const CODE_ERROR_FILE_ACCESS As String = "3"  ''ERROR  ログメッセージ コード

    Private Const INSTALLER_NAME As String = "CUSTOMISE"

    ''' ログファイルのパス(%temp%\customise.loｇ)
    Private logFilePath As String = ""
    ''' <summary>
    ''' Filled from the "dir" installer parameter at the start of Install; initialize takes the
    ''' drive root and the ACL target from it.
    ''' </summary>
    Private programDir As String = ""
    ''' <summary>
    ''' Built by setMessage and read by strMessage and strErrMessage, so setMessage must run before
    ''' either of them.
    ''' </summary>
    Dim messageMap As System.Collections.Hashtable = Nothing

    ''' --------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Dispose
    ''' </summary>
    ''' --------------------------------------------------------------------------------------------
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (Me.components Is Nothing) Then
                    Me.components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' --------------------------------------------------------------------------------------------
    ''' <summary>
    ''' InitializeComponent
    ''' </summary>
    ''' --------------------------------------------------------------------------------------------
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Components = New System.ComponentModel.Container()
    End Sub

    Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' --------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Install処理
    ''' </summary>
    ''' --------------------------------------------------------------------------------------------
    Public Overrides Sub Install(ByVal stateSaver As System.Collections.IDictionary)

        ' The "dir" value must be a rooted path, because initialize looks up the drive from its
        ' root.
        Me.programDir = Me.Context.Parameters("dir")

        Try
            initialize(CODE_ERROR_INITGLOBAL_FAILED)
            ' The success line is written only when initialize returns without throwing.
            writeInfoLog(Me.logFilePath, CODE_INFO_CUSTOMISE_SUCCESS)
        Catch ex As BRAApplicationException

            writeErrorLog(Me.logFilePath, ex)
            ' For example, MessageID "3" becomes "E-003". The exception is rethrown after the
            ' dialog, so the install step itself fails.
            MsgBox(INSTALL_ERROR_MSG & "E-" & ex.MessageID.PadLeft(3, "0"c), MsgBoxStyle.Critical, INSTALL_ERROR_TITLE)
            Throw ex
        Catch ex As Exception
            ' Any other failure is wrapped under code "99" so the log line gets the E-099 text,
            ' while the original exception is the one rethrown.
            Dim cusEx As BRAApplicationException = New BRAApplicationException(CODE_ERROR_CUSTOMISE_UNSUCCESS, ex)
            writeErrorLog(Me.logFilePath, cusEx)
            MsgBox(INSTALL_ERROR_MSG & "E-" & CODE_ERROR_CUSTOMISE_UNSUCCESS.PadLeft(3, "0"c), MsgBoxStyle.Critical, INSTALL_ERROR_TITLE)
            Throw ex
        End Try


    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 初期設定
    ''' </summary>
    ''' <remarks>設定値の退避、ファイルパス設定など</remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub initialize(ByVal errorState As String)
        Me.setMessage()
        ' GetTempPath ends with a separator, so this gives the temp folder plus customise.log.
        Me.logFilePath = System.IO.Path.GetTempPath & FNAME_INFO_LOG

        ''Users変更
        Dim drivename As String
        Dim driveRoot As String

        ' For example, "C:\Program Files\App" gives "C:\", and DriveInfo then reports that drive's
        ' file system.
        driveRoot = System.IO.Path.GetPathRoot(programDir)

        drivename = driveRoot
        Dim os As System.IO.DriveInfo
        os = New DriveInfo(drivename)

        ' Permissions are changed only on NTFS, and any other format skips the step without an
        ' error.
        If ("NTFS").Equals(os.DriveFormat) Then
            Dim dInfo As DirectoryInfo = New DirectoryInfo(programDir)

            Try
                ' Reads the current ACL, adds the rule and writes it back. SetAccessRule replaces
                ' existing Allow rules for the same account rather than adding a second one.
                Dim directorySecurity As DirectorySecurity = dInfo.GetAccessControl()

                ' Grants the Users group read-and-execute on the folder, and the inheritance flags
                ' extend this to its subfolders and files.
                Dim rule As FileSystemAccessRule = _
                    New FileSystemAccessRule(New NTAccount("Users"), _
                              FileSystemRights.ReadAndExecute, _
                              InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, _
                              PropagationFlags.None, _
                              AccessControlType.Allow)

                directorySecurity.SetAccessRule(rule)
                dInfo.SetAccessControl(directorySecurity)
            Catch ex As Exception
                ' Any failure here surfaces as code "3". Install shows it as E-003, while the log
                ' line uses the text mapped to "3", whose own prefix reads E-007.
                Throw New BRAApplicationException(CODE_ERROR_FILE_ACCESS, ex)
            End Try
        End If
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' メッセージマッピング設定
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub setMessage()
        ' A new table on each call keeps a repeated call from failing on duplicate keys in Add.
        Me.messageMap = New System.Collections.Hashtable

        Me.messageMap.Add(CODE_INFO_CUSTOMISE_SUCCESS, "I-000  CUSTOMISE  インストーラカスタマイズが正常に終了しました。")
        Me.messageMap.Add(CODE_ERROR_INITGLOBAL_FAILED, "E-001  CUSTOMISE  グローバル変数の初期化が失敗しました。")
        Me.messageMap.Add(CODE_ERROR_DESCTOP_FAILED, "E-006  CUSTOMISE  デスクトップショートカットの整理に失敗しました。")
        Me.messageMap.Add(CODE_ERROR_FILE_ACCESS, "E-007  CUSTOMISE  ログ出力先へのUsersグループの読み取りと実行の権限付与に失敗しました。")
        Me.messageMap.Add(CODE_ERROR_CUSTOMISE_UNSUCCESS, "E-099  CUSTOMISE  想定外のエラーが発生しました。ユーザーサポートにお問合せ下さい。")
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' エラーログの書き込み
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub writeErrorLog(ByVal fileNm As String, ByVal ex1 As BRAApplicationException)

        Dim writer As StreamWriter = Nothing
        Dim message As String = ""

        Try
            message = Me.strErrMessage(ex1)
            ' Opens in append mode with Shift_JIS encoding, so each call adds one line to the same
            ' file and then closes it.
            writer = New System.IO.StreamWriter(fileNm, True, System.Text.Encoding.GetEncoding("shift_jis"))
            writer.Write(message)
        Catch ex As Exception
            ' A failure while writing the log propagates out of Install's catch block before the
            ' message box is shown.
            Throw (ex)
        Finally
            ' The writer is closed only if it was created; if the constructor threw, there is
            ' nothing to close.
            If writer Is Nothing Then
            Else
                writer.Close()
            End If
        End Try

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 情報ログ書き込み
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub writeInfoLog(ByVal fileNm As String, ByVal messegaId As String)

        Dim writer As StreamWriter = Nothing
        Dim message As String = ""

        Try
            message = Me.strMessage(messegaId)
            writer = New System.IO.StreamWriter(fileNm, True, System.Text.Encoding.GetEncoding("shift_jis"))
            writer.Write(message)
        Catch ex As Exception
            Throw (ex)
        Finally
            If writer Is Nothing Then
            Else
                writer.Close()
            End If
        End Try

    End Sub

    Public Function strErrMessage(ByVal ex As BRAApplicationException) As String

        Dim retStr As String = ""

        ' The line is the timestamp, two spaces, the mapped text, a colon, the inner exception's
        ' message and CRLF. An ID that is not in the map yields Nothing, which CStr turns into an
        ' empty string.
        retStr = Date.Now & "  " & CStr(Me.messageMap(ex.MessageID)) & ":" & ex.GetException.Message & vbCrLf


        Return (retStr)
    End Function

    Public Function strMessage(ByVal messageId As String) As String

        Dim retStr As String = ""

        ' Same layout as strErrMessage but without the inner message. Install uses it only for the
        ' success code "0".
        retStr = Date.Now & "  " & CStr(Me.messageMap(messageId)) & vbCrLf

        Return (retStr)
    End Function

End Class
