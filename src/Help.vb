''' <summary>
''' Loads the help file whose path Form1.helpFileName builds into an embedded browser, ignoring any
''' error from building the file URI.
''' </summary>
Public Class Help

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Sub Help_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ヘルプファイルを開く
        Try
            WebBrowser1.Url = New Uri("file://" + Form1.helpFileName)
        Catch ex As Exception
            ' NOP
        End Try

    End Sub

End Class
