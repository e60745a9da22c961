Public NotInheritable Class AboutBox

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ApplicationTitle As String
        ' Falls back to the assembly name when the title is empty.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = "バージョン情報 "
        Me.LabelVersion.Text = System.String.Format("バージョン {0}", String.Concat(My.Application.Info.Version.Major.ToString, ".", My.Application.Info.Version.Minor.ToString, ".", My.Application.Info.Version.Build.ToString))
        Me.LabelCopyright.Text = My.Application.Info.Copyright

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Closes the dialog without setting any result value here.
        Me.Close()
    End Sub

End Class
