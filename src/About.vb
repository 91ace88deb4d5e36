''' <summary>
''' Shows the running assembly's name, and its version after a Japanese "version" prefix, in the
''' dialog's two labels when it loads.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' プログラム名とバージョンをアセンブリから表示
        Dim name As System.Reflection.AssemblyName = System.Reflection.Assembly.GetExecutingAssembly().GetName()
        Label_name.Text = name.Name
        Label_version.Text = "バージョン " + name.Version.ToString()
    End Sub

End Class
