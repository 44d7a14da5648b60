Public Class Form4
    Dim N1 As Integer
    Dim AA As String
    ''' <summary>
    ''' Untyped array with indexes 0 to 400; only 320 to 338 are assigned below.
    ''' </summary>
    Dim H(400) '説明文
    '------------------------------------------------------------------------
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ロード時の機能コード
        LinkLabel1.Links.Add(0, 50, "http://downloads.example/version.htm")
        LinkLabel1.LinkVisited = True
        H(338) = "　　WELMEFEN   　 Ver 1.6　　2008/06/04 "
        H(337) = "    Copyright(C)  2007-2008  Taro Sample "
        H(336) = " ＝　バージョン履歴　＝"
        H(335) = " Ver 1.6  ①子画面の描画中のエラー処理"
        H(334) = " (2008/06)②他　微調整"
        H(333) = " Ver 1.5  ①カメラごと（メモごと）に保存先を指定出来るようにした。"
        H(332) = " (2008/05)②一日１フォルダーを自動で作成するようにした。"
        H(331) = "          ③定期的に保存ファイルを削除していたが、削除しないようにした。"
        H(330) = "          ④保存フォルダーは、メイン画面と子画面用を分けて保存できるようにした。"
        H(329) = "          ⑤メイン画面のホルダーは　￥---￥Ｍ２００８００（月）００（日）"
        H(328) = "          ⑥子画面のホルダーは　￥---￥Ｓ２００８００（月）００（日）"
        H(327) = "          "
        H(326) = "          "
        H(325) = "          "
        H(324) = "          "
        H(323) = "          "
        H(322) = "          "
        H(321) = "          "
        H(320) = "          "
        ' AA is read while N1 is still 0, before N1 is set to 338 as the loop's starting index.
        AA = H(N1) : N1 = 338
        ' Appends H(338) down to H(327), 12 entries; after H(327) N1 becomes 326 and the loop
        ' stops, so H(320) to H(326) are never shown.
        Do
            TextBox1.Text = TextBox1.Text + H(N1) + vbCrLf + vbCrLf
            N1 -= 1
        Loop Until N1 < 327
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Uses the data of the first link added in Load and hands it to the system's default
        ' handler.
        Dim target As String = LinkLabel1.Links(0).LinkData.ToString()
        System.Diagnostics.Process.Start(target)
    End Sub
End Class
