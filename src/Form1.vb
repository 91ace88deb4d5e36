''' <summary>
''' Runs a stopwatch timed by the device's high-resolution performance counter from coredll.dll.
''' Starting stores the counter in startTime and enables Timer1. Every tick, lap and stop calls
''' DispTimeMake, which writes the elapsed time into the shared DispTime field. The two menu items
''' change role with Timer1.Enabled: stop and lap while running, start and reset while stopped. Each
''' new start takes a fresh startTime, so timing restarts from zero rather than resuming, while laps
''' stay until reset.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Raw counter value captured at start; DispTimeMake measures elapsed ticks from it.
    ''' </summary>
    Dim startTime As Long
    Dim hour As String
    Dim min As String
    Dim sec As String
    Dim msec As String
    Dim DispTime As String

    ''' <summary>
    ''' The ByRef Long receives the 64-bit counter value; the frequency call below gives counts per
    ''' second, which converts ticks to time.
    ''' </summary>
    Declare Function QueryPerformanceCounter Lib "coredll.dll" (ByRef X As Long) As Short
    Declare Function QueryPerformanceFrequency Lib "coredll.dll" (ByRef X As Long) As Short

    ' ヘルプファイル名
    Public helpFileName As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location) + "\" + "WMstopwatch.html"

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button_contents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_contents.Click
        HelpContents()
    End Sub

    Private Sub Button_version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_version.Click
        HelpAbout()
    End Sub

    Private Sub Button_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_exit.Click
        Me.Close()
    End Sub

    Private Sub mnuStartStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStartStop.Click

        If Timer1.Enabled = True Then
            ' ストップボタンが押された時の処理
            Timer1.Enabled = False

            ' メニュー表示をスタートへ戻す
            mnuStartStop.Text = "スタート"
            mnuLapReset.Text = "リセット"

            ' The final elapsed time is shown on the label and also appended to the lap list.
            DispTimeMake()
            Label_time.Text = DispTime
            ListBox_lap.Items.Add(DispTime)

        Else
            ' スタートボタンが押された時の処理
            Dim freq As Long

            QueryPerformanceFrequency(freq)

            'カウント開始
            ' 現在時刻をタイマースタート時刻として取得
            QueryPerformanceCounter(startTime)

            ' メニュー表示をストップへ変える
            mnuStartStop.Text = "ストップ"
            mnuLapReset.Text = "ラップ"

            ' タイマー、ラップ時の処理をメニューボタン内で行う
            Timer1.Enabled = True

        End If

    End Sub

    Private Sub mnuLapReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLapReset.Click
        ' While the timer runs, this button records a lap; once stopped, it clears the display and
        ' the laps.
        If Timer1.Enabled = True Then
            ' 現在時刻と差を表示
            DispTimeMake()
            ListBox_lap.Items.Add(DispTime)

        Else
            ' 表示を00:00:00.000に戻す
            Label_time.Text = "00:00:00.000"
            ' ラップタイム表示をクリア
            ListBox_lap.Items.Clear()
        End If
    End Sub

    Private Sub DispTimeMake()

        Dim diff As Long
        Dim freq As Long
        Dim time2 As Long

        Dim disphour As String
        Dim dispmin As String
        Dim dispsec As String
        Dim dispmsec As String

        ' 基本周波数を取得
        QueryPerformanceFrequency(freq)

        ' 現在時刻を取得
        QueryPerformanceCounter(time2)

        ' Example: freq 1,000,000 and 3,723,456,789 elapsed ticks give 456 ms here and 3723 whole
        ' seconds below. That is 3 s, 62 mod 60 = 2 min and 1 h, formatted as 01:02:03.456; hours
        ' wrap after 24.
        dispmsec = CStr((time2 - startTime) * 1000 \ freq Mod 1000)
        diff = (time2 - startTime) \ freq

        dispsec = CStr(diff Mod 60)
        dispmin = CStr(diff \ 60 Mod 60)
        disphour = CStr(diff \ 3600 Mod 24)

        ' Zero padding keeps fixed widths, so the label keeps the hh:mm:ss.mmm shape of the reset
        ' text.
        msec = dispmsec.PadLeft(3, "0")
        sec = dispsec.PadLeft(2, "0")
        min = dispmin.PadLeft(2, "0")
        hour = disphour.PadLeft(2, "0")

        DispTime = hour + ":" + min + ":" + sec + "." + msec

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        DispTimeMake()

        ' 秒とミリ秒の表示
        Label_time.Text = DispTime

    End Sub

    Private Sub HelpContents()

        ' ヘルプの目次を表示（実体はHTML形式のヘルプファイルに記載）
        Dim HelpDlg As Help
        HelpDlg = New Help
        HelpDlg.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        HelpDlg.Dispose()

    End Sub

    Private Sub HelpAbout()

        ' バージョン情報の表示
        Dim AboutDlg As About
        AboutDlg = New About
        AboutDlg.ShowDialog()
        AboutDlg.Dispose()

    End Sub

End Class
