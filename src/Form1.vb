''' <summary>
''' Runs a fraction-addition drill that shows two random proper fractions, grades the typed sum and
''' keeps running score counts. Load and Button2 draw the fractions and Button1 grades the answer.
''' The shared field pb lets only the first Button1 press per question count. The field sb blocks
''' Button2 until the current question has been graded.
''' </summary>
Public Class Form1

    Public player As Media.SoundPlayer = Nothing

    Private Sub PlaySound(waveFile As String)
        ' A new player replaces the previous one on each call, and Play returns without waiting
        ' for the sound to finish.
        player = New Media.SoundPlayer(waveFile)
        player.Play()
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Label21.Text = DateString
        Randomize() '乱数の使用開始
        '2桁目の数を発生
        ba = Int(Rnd() * 14) + 1   '変数に代入
        bb = Int(Rnd() * 14) + 1
        '第2段
        x = Int(Rnd() * 7) + 1   '分子
        y = Int(Rnd() * 7) + 1
        ' Keeps each fraction proper: a numerator not below its denominator becomes 1, and a
        ' denominator of 1 becomes 8, so denominators end in 2 to 14.
        If x >= ba Then
            If ba = 1 Then ba = 8
            x = 1
        End If
        If y >= bb Then
            If bb = 1 Then bb = 8
            y = 1
        End If
        Label2.Text = ba.ToString
        Label4.Text = bb.ToString
        Label10.Text = x.ToString
        Label11.Text = y.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim file1, file2 As String
        ' 分数の答をユーザーが入力した場合の処理
        file1 = dvmei + ":\KCAI_V\KCAI_VDATA\seikaik.wav"
        file2 = dvmei + ":\KCAI_V\KCAI_VDATA\matigai.wav"
        kbunsi = Val(TextBox1.Text) '分子のユーザー入力値
        kbunbo = Val(TextBox2.Text) '分母のユーザー入力値
        Call saisyo_koubaisu()     'LCMを求める関数を呼ぶ
        xb = lcm / ba  'LCM を割る
        yb = lcm / bb
        ' The expected sum is not reduced. For example, 1/4 + 5/6 with lcm 12 gives xb 3, yb 2 and
        ' bunsi 13, so only 13/12 is accepted.
        bunsi = xb * x + yb * y
        pb = pb + 1
        If pb = 1 Then ' 採点の為、１回目のみ採点処理を行なう
            mon = mon + 1  'カウント
            If bunsi = kbunsi And lcm = kbunbo Then 'ユーザープログラムで入力された値とセットされた解答値と比較。
                Label7.Text = "◎"
                sei = sei + 1
                PlaySound(file1) 'wavファイルを再生
            Else
                Label7.Text = "×"
                PlaySound(file2)
            End If
            sb = 1
        End If
        TextBox1.Focus()
        Label16.Text = sei.ToString       '正解数
        Label18.Text = mon.ToString       '問題数
        Dim s As Integer
        ' Rounds half up, so 2 of 3 gives 66.7 + 0.5 and shows 67; mon is at least 1 because the
        ' first press increments it.
        s = Int(100 * sei / mon + 0.5)
        Label20.Text = s.ToString         '正解率
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' 問題をクリアして次の問題を出題する為の処理
        If sb = 1 Then
            pb = 0    '　採点済み判定用変数　pb　を　0 にセット
            Me.Hide()
            Randomize() '乱数の使用開始
            '2桁目の数を発生
            ba = Int(Rnd() * 14) + 1   '変数に代入
            bb = Int(Rnd() * 14) + 1
            '第2段
            x = Int(Rnd() * 7) + 1   '分子
            y = Int(Rnd() * 7) + 1
            If x >= ba Then
                If ba = 1 Then ba = 8
                x = 1
            End If
            If y >= bb Then
                If bb = 1 Then bb = 8
                y = 1
            End If
            Label2.Text = ba.ToString
            Label4.Text = bb.ToString
            Label10.Text = x.ToString
            Label11.Text = y.ToString
            Call saisyo_koubaisu()     'LCMを求める関数を呼ぶ
            xb = lcm / ba  'LCM を割る
            yb = lcm / bb
            bunsi = xb * x + yb * y
            TextBox1.Text = ""
            TextBox2.Text = ""
            Label7.Text = ""
            Me.Show()
            TextBox2.Focus()
            sb = 0   '正誤した（マル、バツを出した）、判定用変数　sb を 0にセット
        End If
    End Sub

    Protected Overridable Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' End stops the whole application right after seiseki returns.
        Call seiseki()
        End
    End Sub

    Private Sub Label23_Click(sender As Object, e As EventArgs) Handles Label23.Click

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' With no arguments, FileClose closes every file opened with FileOpen.
        FileClose()
        Me.Hide()
        Form2.Show()
    End Sub
End Class
