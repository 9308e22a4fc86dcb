' Deletes files in the working directory that have a chosen extension and were last written before
' a chosen period, sparing the one file whose name matches txtJogai exactly, and keeps the inputs
' in My.Settings. Form1_Load restores the saved inputs; when CheckBox1 is set it runs the deletion
' at once and starts Timer1, whose tick saves and ends the program. Each of these paths, and
' closing the form, goes through 保存.
Imports System.IO

Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        'カレントディレクトリを取得する。
        Dim currentDir As String = System.IO.Directory.GetCurrentDirectory()

        '指定された拡張子のファイルをすべて取得する
        Dim fs As String() = Directory.GetFiles(currentDir, "*." + TextBox3.Text)

        ' Each file is tested against the period picked in ComboBox1; text matching no Case
        ' deletes nothing.
        For i As Integer = 0 To fs.Length - 1

            Dim f As String = fs(i)

            '選択された状態に応じて条件分岐
            Select Case ComboBox1.Text
                Case "一日"
                    'ファイル削除
                    If File.GetLastWriteTime(f).ToString("yyyy/MM/dd") < Today.ToString("yyyy/MM/dd") And txtJogai.Text <> System.IO.Path.GetFileName(f) Then
                        File.Delete(f)
                    End If

                Case "一週間"
                    '1週間前かどうか
                    If File.GetLastWriteTime(f).ToString("yyyy/MM/dd") < Today.AddDays(-7).ToString("yyyy/MM/dd") And txtJogai.Text <> System.IO.Path.GetFileName(f) Then
                        File.Delete(f)
                    End If

                Case "二週間"
                    '2週間前かどうか
                    If File.GetLastWriteTime(f).ToString("yyyy/MM/dd") < Today.AddDays(-14).ToString("yyyy/MM/dd") And txtJogai.Text <> System.IO.Path.GetFileName(f) Then
                        File.Delete(f)
                    End If

                Case "一ヶ月"
                    '1ヶ月前かどうか
                    If File.GetLastWriteTime(f).ToString("yyyy/MM/dd") < Today.AddDays(-30).ToString("yyyy/MM/dd") And txtJogai.Text <> System.IO.Path.GetFileName(f) Then
                        File.Delete(f)
                    End If

                Case "三ヶ月"
                    '3ヶ月前かどうか
                    If File.GetLastWriteTime(f).ToString("yyyy/MM/dd") < Today.AddDays(-90).ToString("yyyy/MM/dd") And txtJogai.Text <> System.IO.Path.GetFileName(f) Then
                        File.Delete(f)
                    End If

                Case "半年"
                    '半年前かどうか
                    If File.GetLastWriteTime(f).ToString("yyyy/MM/dd") < Today.AddDays(-180).ToString("yyyy/MM/dd") And txtJogai.Text <> System.IO.Path.GetFileName(f) Then
                        File.Delete(f)
                    End If

                Case "一年"
                    '1年前かどうか
                    If File.GetLastWriteTime(f).ToString("yyyy/MM/dd") < Today.AddDays(-365).ToString("yyyy/MM/dd") And txtJogai.Text <> System.IO.Path.GetFileName(f) Then
                        File.Delete(f)
                    End If


            End Select

        Next

        'ログ削除処理が完了したら、今の状態を保存しておく
        保存()

    End Sub

    Private Sub 保存()

        My.Settings.cboAtai = ComboBox1.Text
        My.Settings.kakutyoushi = TextBox3.Text
        My.Settings.kidouzi = CheckBox1.Checked
        My.Settings.jogai = txtJogai.Text
        My.Settings.Save()

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        '現在の状態を保存する
        保存()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label6.Visible = False

        '前回の状態を反映させる
        txtJogai.Text = My.Settings.jogai
        ' Restoring happens before the Button1_Click call below, so an automatic run uses the
        ' saved extension, period and excluded name.
        ComboBox1.Text = My.Settings.cboAtai
        TextBox3.Text = My.Settings.kakutyoushi
        CheckBox1.Checked = My.Settings.kidouzi

        If CheckBox1.Checked Then
            Button1_Click(sender, e)
            Timer1.Enabled = True
            Label6.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' End stops the program at once, so the settings are saved explicitly just before it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        '保存してから自動的に閉じるようにする
        保存()
        End

    End Sub

End Class
