<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1

    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    'Form1 でオーバーライドして、コンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuLapReset As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStartStop As System.Windows.Forms.MenuItem
    Friend WithEvents Label_time As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox_lap As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button_contents As System.Windows.Forms.Button
    Friend WithEvents Button_version As System.Windows.Forms.Button
    Friend WithEvents Button_exit As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuLapReset = New System.Windows.Forms.MenuItem()
        Me.mnuStartStop = New System.Windows.Forms.MenuItem()
        Me.Label_time = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox_lap = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button_contents = New System.Windows.Forms.Button()
        Me.Button_version = New System.Windows.Forms.Button()
        Me.Button_exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnuLapReset)
        Me.mainMenu1.MenuItems.Add(Me.mnuStartStop)
        '
        'mnuLapReset
        '
        Me.mnuLapReset.Text = "リセット"
        '
        'mnuStartStop
        '
        Me.mnuStartStop.Text = "スタート"
        '
        'Label_time
        '
        Me.Label_time.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Label_time.Location = New System.Drawing.Point(6, 25)
        Me.Label_time.Name = "Label_time"
        Me.Label_time.Size = New System.Drawing.Size(234, 47)
        Me.Label_time.Text = "00:00:00.000"
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(6, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "タイム"
        '
        'ListBox_lap
        '
        Me.ListBox_lap.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ListBox_lap.Location = New System.Drawing.Point(6, 91)
        Me.ListBox_lap.Name = "ListBox_lap"
        Me.ListBox_lap.Size = New System.Drawing.Size(148, 100)
        Me.ListBox_lap.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(6, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.Text = "ラップ"
        '
        'Button_contents
        '
        Me.Button_contents.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Button_contents.Location = New System.Drawing.Point(160, 91)
        Me.Button_contents.Name = "Button_contents"
        Me.Button_contents.Size = New System.Drawing.Size(77, 20)
        Me.Button_contents.TabIndex = 5
        Me.Button_contents.Text = "目次"
        '
        'Button_version
        '
        Me.Button_version.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Button_version.Location = New System.Drawing.Point(160, 117)
        Me.Button_version.Name = "Button_version"
        Me.Button_version.Size = New System.Drawing.Size(77, 20)
        Me.Button_version.TabIndex = 6
        Me.Button_version.Text = "バージョン情報"
        '
        'Button_exit
        '
        Me.Button_exit.Location = New System.Drawing.Point(160, 156)
        Me.Button_exit.Name = "Button_exit"
        Me.Button_exit.Size = New System.Drawing.Size(77, 20)
        Me.Button_exit.TabIndex = 10
        Me.Button_exit.Text = "終了"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 188)
        Me.Controls.Add(Me.Button_exit)
        Me.Controls.Add(Me.Button_version)
        Me.Controls.Add(Me.Button_contents)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListBox_lap)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label_time)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form1"
        Me.Text = "WMstopwatch"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
