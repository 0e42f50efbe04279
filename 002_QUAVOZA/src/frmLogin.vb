' Login dialog that checks a user ID and password by requesting the SOAP WSDL address from the
' config file with them as network credentials. A successful response publishes the credentials to
' the shared common fields and clears the end flag before closing. Any failure shows an error and
' clears only the password. After the form closes, callers read EndFlg: True means the user
' cancelled or never logged in.
Imports System.Net
Imports System.IO

Public Class frmLogin
    Private Const cstrBasicAuthenticationUrl As String = "https://c.umin.ac.jp/cdms_sample/P00193/Odm.wsdl"

    ''' <summary>
    ''' Starts True so that closing the form any way other than a successful login reports no login;
    ''' only the success path in btnLogin_Click sets it False.
    ''' </summary>
    Private mblnEndFlg As Boolean = True
    Public ReadOnly Property EndFlg() As Boolean
        Get
            Return mblnEndFlg
        End Get
    End Property

    '認証エラー時のメッセージ
    Const cAuthErrMsg01 As String = _
              "・UMIN　IDまたはパスワードが違う可能性があります。"
    Const cAuthErrMsg02 As String = _
              "・UMIN IDがUMINセンターINDICEの法医学データベース" & vbCrLf & _
              "　システムに登録されていないか、UMINセンターと正しく通信が" & vbCrLf & _
              "　できていない可能性があります。"


    Public Sub New()
        ' The shared credentials are cleared before the form is built, so a cancelled or failed
        ' login never leaves values from an earlier session behind.
        common.gstrSoapUser = ""
        common.gstrSoapPass = ""
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    '**********************************************************
    '処理概要　：画面のロード時に実行するイベント
    '引数　　　：sender                 オブジェクト
    '　　　　　：e                      オブジェクトが保持しているイベント引数
    '戻り値　　：なし
    '**********************************************************
    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'テキストボックスの初期化
        txtUser.Text = ""
        txtPass.Text = ""
    End Sub

    '**********************************************************
    '**処理概要　：ログインキャンセルボタンクリック時処理
    '**　　　引数：sender       オブジェクト
    '**　　　　　：e            オブジェクトが保持しているイベント引数
    '**　戻り値　：なし
    '**********************************************************
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        ' Cancel marks the dialog as ended without login before closing.
        mblnEndFlg = True
        Me.Close()
    End Sub

    '**********************************************************
    '**処理概要　：ログインボタンクリック時処理
    '**　　　引数：sender       オブジェクト
    '**　　　　　：e            オブジェクトが保持しているイベント引数
    '**　戻り値　：なし
    '**********************************************************
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        '入力チェック
        If chkInput() = False Then
            ' chkInput has already shown the message and moved focus, so nothing else is needed
            ' here.
            Exit Sub
        End If

        Try
            ' The configuration is read again on every login attempt, so the request address comes
            ' from the file as it is at click time.
            Dim config As New config

            'config.xmlの読み込み

            config.getConfigXml()


            ' These are declared before the inner Try so its Finally can close whichever of them
            ' were opened.
            Dim readStream As StreamReader = Nothing
            Dim dataStream As Stream = Nothing
            Dim Result As HttpWebResponse = Nothing

            'リクエストインスタンス
            Dim Request As HttpWebRequest = DirectCast(WebRequest.Create(config.SoapWsdl), HttpWebRequest)

            ' The text box values are sent as typed, without trimming. GetResponse throws a
            ' WebException for an error status such as a rejected login, which jumps straight to
            ' the Catch below.
            Request.Credentials = New NetworkCredential(txtUser.Text, txtPass.Text)

            'レスポンスインスタンス
            Result = DirectCast(Request.GetResponse(), HttpWebResponse)

            ' The inner Finally closes the reader, the stream and then the response even when
            ' reading the body fails.
            Try
                'ストリームインスタンス
                dataStream = Result.GetResponseStream()

                'リーダーインスタンス
                readStream = New StreamReader(dataStream)

                ' The body is read to the end and written to the console. Only getting through
                ' this without an exception counts as success.
                Console.WriteLine(readStream.ReadToEnd())
            Finally
                If readStream IsNot Nothing Then readStream.Close()
                If dataStream IsNot Nothing Then dataStream.Close()
                Result.Close()
            End Try
            ' The credentials are stored for the rest of the program only after the request has
            ' succeeded.
            common.gstrSoapUser = txtUser.Text
            common.gstrSoapPass = txtPass.Text
            mblnEndFlg = False
            Me.Close()
        Catch ex As Exception
            ' Every exception lands here with the same message, whatever its cause (config
            ' loading, network or authentication). The message lists two possible causes after the
            ' exception text.
            MsgBox("認証処理に失敗しました。" & vbCrLf & ex.Message _
                    & vbCrLf & vbCrLf & _
                    cAuthErrMsg01 & vbCrLf & vbCrLf & _
                    "もしくは" & vbCrLf & vbCrLf & _
                    cAuthErrMsg02 _
                    , MsgBoxStyle.Critical)

            '入力パスワードを初期化
            txtPass.Text = ""
            txtPass.Focus()
            ' EndFlg is set back to True so the form still reports no login if it is closed after
            ' this failure.
            mblnEndFlg = True
        End Try
    End Sub


    '**********************************************************
    '**処理概要　：ユーザー入力欄に対するフォーカス取得時処理
    '**　　　引数：sender       オブジェクト
    '**　　　　　：e            オブジェクトが保持しているイベント引数
    '**　戻り値　：なし
    '**********************************************************
    Private Sub txtUser_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtUser.GotFocus
        'フォーカス取得時に文字列が入力されている場合は、入力された文字列から選択状態にする

        If Trim(txtUser.Text).Length > 0 Then
            ' Selecting the whole entry lets the user overwrite it by typing.
            txtUser.SelectionStart = 0
            txtUser.SelectionLength = Len(txtUser.Text)
        End If

    End Sub

    '**********************************************************
    '**処理概要　：ユーザー入力欄におけるキーダウンイベント発生時処理
    '**　　　引数：sender       オブジェクト
    '**　　　　　：e            オブジェクトが保持しているキーイベント引数
    '**　戻り値　：なし
    '**********************************************************
    Private Sub txtUser_KeyDown(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtUser.KeyDown
        'Enterが押されたらパスワードにフォーカスを移動
        If e.KeyCode = Keys.Return Then
            ' Enter moves from the user ID to the password, giving keyboard-only entry.
            txtPass.Focus()
        End If
    End Sub

    '**********************************************************
    '**処理概要　：パスワード入力欄に対するフォーカス取得時処理
    '**　　　引数：sender       オブジェクト
    '**　　　　　：e            オブジェクトが保持しているイベント引数
    '**　戻り値　：なし
    '**********************************************************
    Private Sub txtPass_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtPass.GotFocus
        'パスワード入力項目に文字列が入力されている場合は、入力された文字列から選択状態にする
        If Trim(txtPass.Text).Length > 0 Then
            txtPass.SelectionStart = 0
            txtPass.SelectionLength = Len(txtPass.Text)
        End If
    End Sub

    '**********************************************************
    '**処理概要　：パスワード入力欄におけるキーダウンイベント発生時処理
    '**　　　引数：sender       オブジェクト
    '**　　　　　：e            オブジェクトが保持しているキーイベント引数
    '**　戻り値　：なし
    '**********************************************************
    Private Sub txtPass_KeyDown(ByVal sender As Object, _
     ByVal e As System.Windows.Forms.KeyEventArgs) _
     Handles txtPass.KeyDown
        'Enterが押されたらログインボタンをクリック
        If e.KeyCode = Keys.Return Then
            ' PerformClick runs the same handler as a mouse click, including input validation.
            btnLogin.PerformClick()
        End If
    End Sub


    '**********************************************************
    '**処理概要　：入力チェックを行う関数
    '**　　　引数：なし
    '**　戻り値　：Boolean        True  ：入力チェック成功   False ：入力チェック失敗
    '**********************************************************
    Private Function chkInput() As Boolean
        ' The return value defaults to False, so each early Exit Function reports failure.
        chkInput = False            'デフォルトはFalse
        '未入力チェック
        If Trim(txtUser.Text).Length = 0 Then
            MsgBox("UMIN IDが未入力です。", MsgBoxStyle.Exclamation)
            txtUser.Focus()
            Exit Function
        Else
            If Trim(txtPass.Text).Length = 0 Then
                MsgBox("UMIN INDICE用パスワードが未入力です。", MsgBoxStyle.Exclamation)
                txtPass.Focus()
                Exit Function
            End If
        End If

        chkInput = True                 'すべてのチェックをパスするとTrueをセット
    End Function

End Class
