' Runs a frmPgb progress dialog modally on a thread of its own so the calling thread keeps
' working. Show starts that thread and blocks until the form's Shown event fires, after which
' ValuePercent and Close marshal their work onto the form's thread with Invoke. After Close clears
' m_statusForm, later value changes do nothing.
Option Strict Off
Option Explicit On

Public Class clsProgressBarControl

    'メンバ変数
    Private m_statusForm As frmPgb = New frmPgb()          'スレッド用フォームのフィールド変数宣言
    ''' <summary>
    ''' Signalled once from Shown and never reset, so a second Show would not wait.
    ''' </summary>
    Private m_shown As New System.Threading.ManualResetEvent(False)
    Dim m_ValuePercent As Integer        'プログレスバーコントロールのValueプロパティにセットする値を保持するプロパティのプライベート変数を宣言

    'm_ValuePercentの値をプロパティとして外部に公開します。
    Public Property ValuePercent() As Integer
        Get
            Return m_ValuePercent
        End Get
        Set(ByVal Value As Integer)
            ' Invoke needs the form's window handle, so Show returns only once Run's form is on
            ' screen.
            m_ValuePercent = Value
            If Not (m_statusForm Is Nothing) Then
                m_statusForm.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf SetProgressValuePercent))
            End If
        End Set

    End Property

    '進捗状況を示すフォームを閉じるプロシージャ(メソッド)
    Public Sub Close()

        If Not (m_statusForm Is Nothing) Then
            m_statusForm.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ProgressClose))
        End If

    End Sub

    '進捗状況を示すフォームを表示するプロシージャ(メソッド)
    Public Sub Show()

        'スレッドを作成します。
        Dim mTread1 As New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf Run))
        'スレッドの開始
        mTread1.Start()
        ' Blocks until StatusForm_Shown sets the event.
        m_shown.WaitOne()

    End Sub

    '進捗を示すフォーム()をスレッドでモーダルに表示します。
    Private Sub Run()

        '新しいインスタンスを生成して、フィールド変数に代入します。
        '通常のフォームを生成する場合と変わりません。
        m_statusForm = New frmPgb()
        AddHandler m_statusForm.Shown, AddressOf StatusForm_Shown
        ' The local keeps the form for Dispose, because ProgressClose sets the field to Nothing.
        Dim form As frmPgb = m_statusForm
        'モーダルで開きます。
        form.ShowDialog()
        '閉じられた場合、フォームを破棄します。
        m_statusForm = Nothing
        form.Dispose()

    End Sub

    Private Sub StatusForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        m_shown.Set()
    End Sub

    'プログレスバーコントロールのValueプロパティに値をセットするプロシージャです。
    '他のスレッドからこのプロシージャを呼ばれるので、直接処理を実行せず一度デリゲートを経由しています。
    Private Sub SetProgressValuePercent()
        ' A value outside the bar's Minimum to Maximum range throws.
        m_statusForm.ProgressBar1.Value = m_ValuePercent
    End Sub

    '他のスレッドからこのプロシージャを呼ばれるので、直接処理を実行せず一度デリゲートを経由しています。
    Private Sub ProgressClose()
        m_statusForm.Close()
        m_statusForm = Nothing
    End Sub

End Class
