<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class About

    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
    Friend WithEvents Label_name As System.Windows.Forms.Label
    Friend WithEvents Label_version As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label_name = New System.Windows.Forms.Label()
        Me.Label_version = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label_name
        '
        Me.Label_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label_name.Location = New System.Drawing.Point(6, 20)
        Me.Label_name.Name = "Label_name"
        Me.Label_name.Size = New System.Drawing.Size(228, 24)
        '
        'Label_version
        '
        Me.Label_version.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label_version.Location = New System.Drawing.Point(6, 50)
        Me.Label_version.Name = "Label_version"
        Me.Label_version.Size = New System.Drawing.Size(228, 20)
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(240, 188)
        Me.Controls.Add(Me.Label_version)
        Me.Controls.Add(Me.Label_name)
        Me.Name = "About"
        Me.Text = "WMstopwatch"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
