<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The splash, the menu, both drills and the grade records, through the forms as the program
''' joins them, then the rule the drills rest on. Module1's state and the default forms are
''' global, so each test starts with its own data folder and fresh forms.
''' </summary>
Public Class DrillTests
    Implements IDisposable

    ''' <summary>
    ''' Each test's own data folder, which holds the level1 and level2 grade folders; Rows reads its
    ''' paths relative to this folder.
    ''' </summary>
    Private ReadOnly data As String

    Public Sub New()
        ' dvmei:\KCAI_V\KCAI_VDATA reaches this folder under MONO_IOMAP=all.
        Dim root = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        data = Path.Combine(root, "c:", "KCAI_V", "KCAI_VDATA")
        Directory.CreateDirectory(Path.Combine(data, "level1"))
        Directory.CreateDirectory(Path.Combine(data, "level2"))
        ' Each data folder gets its own copy of the two wav files from the test output folder;
        ' File.Copy throws if either is missing there, so every test would fail in its
        ' constructor.
        For Each wav In {"seikaik.wav", "matigai.wav"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, wav), Path.Combine(data, wav))
        Next
        ' This is set only after the folders exist, and it points at root\c, the prefix the
        ' comment above joins to :\KCAI_V\KCAI_VDATA.
        dvmei = Path.Combine(root, "c")
        ' These Module1 globals outlive a test, so they are zeroed here rather than left from the
        ' last test that ran.
        mon = 0 : sei = 0 : pb = 0 : sb = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        With My.MyProject.Forms
            ' Setting a default form to Nothing lets the next test's access through My.Forms build
            ' a new instance, so no visibility or text carries over.
            .Form1 = Nothing : .Form2 = Nothing : .Form3 = Nothing
            .Form4 = Nothing : .Form5 = Nothing : .Form6 = Nothing
        End With
    End Sub

    ''' <summary>Runs the message loop until the condition holds, or gives up after a long while.</summary>
    Private Shared Function Pump(condition As Func(Of Boolean)) As Boolean
        ' Polls every 10 ms for at most one minute, so a condition that never holds fails the test
        ' instead of hanging it.
        Dim giveUp = Date.Now.AddMinutes(1)
        Do Until condition() OrElse Date.Now > giveUp
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        ' The condition is checked once more, so a timeout returns False to the caller's
        ' Assert.True.
        Return condition()
    End Function

    ''' <summary>Runs a save, clicking away the notices it shows, and counts them.</summary>
    Private Shared Function Notices(save As Action) As Integer
        Dim count = 0
        ' A notice shown modally runs its own message loop, and this Windows Forms timer still
        ' ticks inside it; each tick closes and counts every open modal form, which lets save
        ' return.
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        For Each notice In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                            notice.Close()
                                            count += 1
                                        Next
                                    End Sub
            closer.Start()
            ' This call runs on the test thread and blocks until the timer has closed its notices.
            save()
        End Using
        Return count
    End Function

    ''' <summary>Puts 1/4 + 1/6, whose sum is 5/12, before the drill, answers and clicks さいてん.</summary>
    Private Shared Sub Answer(drill As Form1, numerator As String, denominator As String)
        ' These set the operands after whatever question the drill drew: 1/4 + 1/6 = 3/12 + 2/12 =
        ' 5/12, while 10/24 has the same value but is not reduced.
        ba = 4 : bb = 6 : x = 1 : y = 1
        drill.TextBox1.Text = numerator
        drill.TextBox2.Text = denominator
        drill.Button1.PerformClick()
    End Sub

    ''' <summary>
    ''' Every field is trimmed, so padded values still compare equal to plain strings.
    ''' </summary>
    Private Function Rows(file As String) As String()()
        Return IO.File.ReadAllLines(Path.Combine(data, file)).
            Select(Function(line) line.Split(","c).Select(Function(v) v.Trim()).ToArray()).ToArray()
    End Function

    ''' <summary>The two header lines of a grade file and the given number of sessions.</summary>
    Private Shared Function Sessions(count As Integer) As IEnumerable(Of String)
        ' With count 48 the file has 50 lines, the two headers plus sessions numbered 1 to 48.
        Return {"算数,分数,12,さくら", "回数,問題数,正解数,点数,開始時,終了時,経過時間(分)"}.
            Concat(Enumerable.Range(1, count).Select(Function(k) $"{k},2,1,50,a,b,3"))
    End Function

    <Fact>
    Sub Start_SplashShowsThenOpensMenu()
        With My.MyProject.Forms
            .Form6.Show()
            Assert.NotNull(.Form6.PictureBox1.Image)
            Assert.NotNull(.Form6.Icon)
            ' The splash hands over to the menu on its own timing, so the test pumps messages
            ' until Form2 shows.
            Assert.True(Pump(Function() .Form2.Visible))
            Assert.False(.Form6.Visible)
        End With
    End Sub

    <Fact>
    Sub Menu_OpensEachScreenAndStartsTheSession()
        With My.MyProject.Forms
            .Form2.Show()
            Dim before = Now
            .Form2.Button1.PerformClick()
            Assert.True(.Form1.Visible)
            Assert.False(.Form2.Visible)
            Assert.InRange(dtss, before, Now)
            .Form1.Button4.PerformClick()
            Assert.True(.Form2.Visible)
            ' Clearing dtss makes the next InRange prove that Button2 sets it again rather than
            ' keeping Button1's value.
            dtss = Nothing
            .Form2.Button2.PerformClick()
            Assert.True(.Form4.Visible)
            Assert.InRange(dtss, before, Now)
            .Form4.Button4.PerformClick()
            .Form2.Button3.PerformClick()
            Assert.True(.Form5.Visible)
            Assert.False(.Form2.Visible)
        End With
    End Sub

    <Fact>
    Sub Level1_MarksTheFirstAnswerAndMovesOnOnlyAfterMarking()
        My.MyProject.Forms.Form2.Show()
        My.MyProject.Forms.Form2.Button1.PerformClick()
        Dim drill = My.MyProject.Forms.Form1
        Assert.Equal(DateString, drill.Label21.Text)
        drill.TextBox1.Text = "7"
        ' Button2 pressed before any marking leaves the typed 7 in place.
        drill.Button2.PerformClick()
        Assert.Equal("7", drill.TextBox1.Text)
        Answer(drill, "5", "12")
        Answer(drill, "10", "24")
        ' The 10/24 given after 5/12 changes nothing: it is still ◎, with 1 question, 1 right and
        ' 100 points.
        Assert.Equal({"◎", "1", "1", "100"}, {drill.Label7.Text, drill.Label16.Text, drill.Label18.Text, drill.Label20.Text})
        drill.Button2.PerformClick()
        Assert.Equal({"", "", ""}, {drill.Label7.Text, drill.TextBox1.Text, drill.TextBox2.Text})
        Assert.Equal({ba.ToString, bb.ToString, x.ToString, y.ToString}, {drill.Label2.Text, drill.Label4.Text, drill.Label10.Text, drill.Label11.Text})
        Answer(drill, "10", "24")
        ' Unreduced 10/24 is marked ×, making 2 questions with 1 right, so the score is 50.
        Assert.Equal({"×", "1", "2", "50"}, {drill.Label7.Text, drill.Label16.Text, drill.Label18.Text, drill.Label20.Text})
        drill.Button2.PerformClick()
        Answer(drill, "5", "12")
        ' 2 right of 3 is 66.67, rounded half up.
        Assert.Equal("67", drill.Label20.Text)
    End Sub

    <Fact>
    Sub Level1_SaveStartsTheFileThenAddsANumberedSession()
        My.MyProject.Forms.Form1.TextBox4.Text = "12"
        My.MyProject.Forms.Form1.TextBox3.Text = "さくら"
        dtss = Now.AddMinutes(-3)
        mon = 2 : sei = 1
        ' The first save creates the file and shows one notice; the second only appends a row,
        ' with no notice.
        Assert.Equal(1, Notices(AddressOf seiseki))
        mon = 3 : sei = 2
        Assert.Equal(0, Notices(AddressOf seiseki))
        Dim saved = Rows("level1/seisekif.csv")
        ' Two header lines plus the two saved sessions.
        Assert.Equal(4, saved.Length)
        Assert.Equal({"算数", "分数", "12", "さくら"}, saved(0))
        Assert.Equal({"回数", "問題数", "正解数", "点数", "開始時", "終了時", "経過時間(分)"}, saved(1))
        Assert.Equal({"1", "2", "1", "50", dtss.ToString}, saved(2).Take(5))
        Assert.InRange(CDbl(saved(2)(6)), 3, 60)
        Assert.Equal({"2", "3", "2", "67"}, saved(3).Take(4))
    End Sub

    <Fact>
    Sub Level1_SaveFillsTheFileThenKeepsOneItCannotRead()
        Dim grades = Path.Combine(data, "level1/seisekif.csv")
        File.WriteAllLines(grades, Sessions(48))
        ' 終了 before any answer is marked, then the 50th session.
        mon = 0 : sei = 0
        ' A save with no answers marked still writes session 49 as 0, 0, 0.
        Assert.Equal(0, Notices(AddressOf seiseki))
        mon = 2 : sei = 1
        Assert.Equal(0, Notices(AddressOf seiseki))
        Dim saved = Rows("level1/seisekif.csv")
        ' 2 headers plus 50 sessions gives 52 lines, one past the 50 lines written at the start.
        Assert.Equal(52, saved.Length)
        Assert.Equal({"48", "2", "1", "50", "a", "b", "3"}, saved(49))
        Assert.Equal({"49", "0", "0", "0"}, saved(50).Take(4))
        Assert.Equal({"50", "2", "1", "50"}, saved(51).Take(4))
        ' 52 lines are more than yomu holds: the save says so, keeps the file and lets it go.
        Dim kept = File.ReadAllBytes(grades)
        Assert.Equal(1, Notices(AddressOf seiseki))
        Assert.Equal(kept, File.ReadAllBytes(grades))
        ' Opening with FileShare.None succeeds only if the failed save released its handle.
        File.Open(grades, FileMode.Open, FileAccess.ReadWrite, FileShare.None).Dispose()
    End Sub

    <Fact>
    Sub Level2_DrillSavesWithItsNumberAndNameToItsOwnFile()
        My.MyProject.Forms.Form2.Show()
        My.MyProject.Forms.Form2.Button2.PerformClick()
        Dim drill = My.MyProject.Forms.Form4
        Assert.Equal("分数の足し算レベル２", drill.Label1.Text)
        drill.TextBox4.Text = "7"
        drill.TextBox3.Text = "たろう"
        Answer(drill, "5", "12")
        drill.Button2.PerformClick()
        ' 1/2 is wrong, so the session is 2 questions, 1 right and 50 points.
        Answer(drill, "1", "2")
        ' 終了 saves through seisekil2 and then ends the process, so the save is called here.
        Assert.Equal(1, Notices(AddressOf seisekil2))
        Dim saved = Rows("level2/seisekif2.csv")
        Assert.Equal({"算数", "分数", "7", "たろう"}, saved(0))
        Assert.Equal({"1", "2", "1", "50", dtss.ToString}, saved(2).Take(5))
        ' dtss was set by the menu click moments ago, so the lower bound is 0.
        Assert.InRange(CDbl(saved(2)(6)), 0, 60)
        ' seisekil2 writes only the level 2 file.
        Assert.False(File.Exists(Path.Combine(data, "level1/seisekif.csv")))
        ' A level 2 file that cannot be read is kept as it is.
        Dim grades = Path.Combine(data, "level2/seisekif2.csv")
        ' 50 sessions make 52 lines, the same count that the level 1 save refused.
        File.WriteAllLines(grades, Sessions(50))
        Dim kept = File.ReadAllBytes(grades)
        Assert.Equal(1, Notices(AddressOf seisekil2))
        Assert.Equal(kept, File.ReadAllBytes(grades))
    End Sub

    <Fact>
    Sub Records_ShowEachLevelsTableOnceOnEveryLook()
        For Each level In {"level1/seisekif.csv", "level2/seisekif2.csv"}
            File.WriteAllLines(Path.Combine(data, level), {"算数,分数,12,さくら", "回数,問題数,正解数,点数,開始時,終了時,経過時間(分)", "1,2,1,50,a,b,3", "2,3,2,67,c,d,4"})
        Next
        With My.MyProject.Forms
            .Form2.Show()
            ' The second pass checks that a Form3 reopened after Close still has 4 and 7 columns,
            ' not columns added twice.
            For look = 1 To 2
                For Each choice In {(.Form5.Button1, "分数計算レベル1成績記録表"), (.Form5.Button2, "分数計算レベル2成績記録表")}
                    .Form2.Button3.PerformClick()
                    choice.Item1.PerformClick()
                    Assert.Equal(choice.Item2, .Form3.Label1.Text)
                    Assert.Equal("さくら", .Form3.ListView2.Items(0).SubItems(3).Text.Trim())
                    Assert.Equal(4, .Form3.ListView2.Columns.Count)
                    Assert.Equal(7, .Form3.ListView1.Columns.Count)
                    Assert.Equal({"2", "3", "2", "67", "c", "d", "4"}, .Form3.ListView1.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
                    .Form3.Button1.PerformClick()
                    Assert.True(.Form2.Visible)
                Next
            Next
        End With
    End Sub

    <Fact>
    Sub Rules_LeastCommonMultiple()
        ' A common factor, coprime numbers, and one number dividing the other.
        For Each c In {({4, 6, 12}), ({3, 5, 15}), ({3, 9, 9})}
            ' The cases are 4 and 6 giving 12, 3 and 5 giving 15, and 3 and 9 giving 9; lcm is
            ' read from the global after the call.
            ba = c(0) : bb = c(1)
            saisyo_koubaisu()
            Assert.Equal(c(2), lcm)
        Next
    End Sub
End Class
