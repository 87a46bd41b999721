''' <summary>
''' Keeps a learner's fraction-practice results in one CSV file per level, shows them in a table,
''' and also holds a least-common-multiple helper. The module-level fields are shared state: mon and
''' sei hold the question and correct-answer counts, dtss holds the start time, dvmei holds the
''' drive letter, and n, km and the string arrays carry rows from a read to the following write or
''' display. Saving (seiseki, seisekil2) first calls the matching reader (yomu, yomu2) to load the
''' old rows. It then rewrites the whole file with two header lines, the old rows and one new row
''' for this session. The display routines read the same layout into Form3's two list views, and
''' saisyo_koubaisu reads ba and bb and leaves its result in lcm.
''' </summary>
Module Module1
    Public mon As Integer = 0
    Public sei As Integer = 0
    ''' <summary>
    ''' Drive letter that every path below is built from: "c" gives
    ''' c:\KCAI_V\KCAI_VDATA\level1\seisekif.csv.
    ''' </summary>
    Public dvmei As String = "c"
    Public dts(50) As Date
    Public dt1(50) As Date
    ''' <summary>
    ''' Only index np is set, to the session's end time minus its start time.
    ''' </summary>
    Public sadt(100) As TimeSpan
    ''' <summary>
    ''' One entry per file line, filled as text by the readers; index np holds the new session's
    ''' values.
    ''' </summary>
    Public kais(100) As String
    Public bans(100) As String
    Public mons(100) As String
    Public seis(100) As String
    Public tens(100) As String
    Public sa(500) As String
    Public n As Integer = 0
    ''' <summary>
    ''' Raw cells of the last file read, with one row per line and one column per comma field; rows
    ''' 0 and 1 are the two header lines and session rows start at 2.
    ''' </summary>
    Public km(50, 50) As String
    ''' <summary>
    ''' Start, end and minutes fields of old rows kept as the text read, so they are written back
    ''' unchanged; the new row uses dtss, dt1s and sadt instead.
    ''' </summary>
    Public dtsm(50) As String
    Public dt1m(50) As String
    Public sadtm(50) As String
    ''' <summary>
    ''' Of these, saisyo_koubaisu reads ba and bb, uses a, b, r, w and xx as scratch, and writes
    ''' lcm.
    ''' </summary>
    Public z, kbunsi, kbunbo, a, b, ba, bb, xx, r, x, y, ww, lcm, xb, yb, bunsi, plast, msu, w As Integer
    Public mmfile, ban, simei, fpath, fdmei, ssfile, mmfile2 As String
    Public dtss, dt1s As Date
    ''' <summary>
    ''' np is set to n + 1 by the save routines and indexes the new session's row; ten holds that
    ''' row's percent score.
    ''' </summary>
    Public np, ten, kai, pb, rh, rl, sb As Integer
    ''' <summary>
    ''' Works on the copies a and b, so ba and bb keep their values; the loop is Euclid's method,
    ''' and b ends as the greatest common divisor.
    ''' </summary>
    Sub saisyo_koubaisu()
        a = ba : b = bb
        ' The product is taken first, so large inputs can overflow Integer here even when the LCM
        ' itself would fit.
        xx = a * b
        If a < b Then
            w = a : a = b : b = w
        End If
        ' A zero in ba or bb makes Mod divide by zero and throw.
        r = a Mod b
        Do While r <> 0
            a = b : b = r : r = a Mod b
        Loop
        ' b divides xx, so the division is exact: 4 and 6 give xx = 24, then r goes 2 and then 0,
        ' which leaves b = 2 and lcm = 12.
        lcm = xx / b
    End Sub

    ''' <summary>
    ''' The save steps all run in Finally, after a read that worked, a missing file, or a failed
    ''' read.
    ''' </summary>
    Sub seiseki()
        ' Set to False when the grade file is there but cannot be read, so that it is kept as it is.
        Dim kakikomu As Boolean = True
        Try
            ' yomu sets n to the index of the last line read, so a file with two header lines and
            ' three session rows gives n = 4.
            Call yomu()
            FileClose()
            ' Exit Sub does not skip Finally, so the file is rewritten after a good read and after a
            ' missing file.
            Exit Sub
        Catch ex As System.IO.FileNotFoundException
            MsgBox("成績ファイルが存在しません。新規作成します。")
            ' With n = 1 the loop below writes no old rows, so the file then holds only the two
            ' header lines and this session.
            n = 1
            Exit Sub
        Catch ex As Exception
            MsgBox("成績ファイルが読めません。今回の成績は保存しません。")
            kakikomu = False
            Exit Sub
        Finally
            ' The new row goes one past the last line read: n = 4 gives row 5, and kais(np) = n
            ' numbers it session 4; after a missing file, n = 1 gives row 2 and session 1.
            np = n + 1
            FileClose()
            If kakikomu Then
                mmfile = dvmei + ":\KCAI_V\KCAI_VDATA\level1\seisekif.csv"
                Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("UTF-8")
                ' Passing False truncates the file, so every old line has to be written back from
                ' the arrays filled by yomu.
                Using objStreamWriter As New System.IO.StreamWriter(mmfile, False, enc)
                    ban = Form1.TextBox4.Text
                    simei = Form1.TextBox3.Text
                    ' The Integer counts are stored as text so they fit the same String arrays as
                    ' the rows read from the file.
                    mons(np) = mon
                    seis(np) = sei
                    ' This rounds half up to a whole percent: 7 of 9 gives 77.78 + 0.5, and Int gives 78.
                    ' With no question answered (mon = 0) the score is 0.
                    If mon > 0 Then ten = Int(sei / mon * 100 + 0.5) Else ten = 0
                    tens(np) = ten
                    kais(np) = n
                    ssfile = "分数"
                    ' First header line: subject, field, then the number and name from Form1, all
                    ' comma-separated.
                    objStreamWriter.Write("算数")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(ssfile)
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(ban)
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(simei)
                    objStreamWriter.Write(vbCrLf)
                    ' Column header line; its seven columns match the seven fields of each session
                    ' row below.
                    objStreamWriter.Write("回数")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write("問題数")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write("正解数")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write("点数")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write("開始時")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write("終了時")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write("経過時間(分)")
                    objStreamWriter.Write(vbCrLf)
                    ' Old rows are written back from the strings read by yomu.
                    For k = 2 To n
                        objStreamWriter.Write(kais(k))
                        objStreamWriter.Write(","c)
                        objStreamWriter.Write(mons(k))
                        objStreamWriter.Write(","c)
                        objStreamWriter.Write(seis(k))
                        objStreamWriter.Write(","c)
                        objStreamWriter.Write(tens(k))
                        objStreamWriter.Write(","c)
                        objStreamWriter.Write(dtsm(k))
                        objStreamWriter.Write(","c)
                        objStreamWriter.Write(dt1m(k))
                        objStreamWriter.Write(","c)
                        objStreamWriter.Write(sadtm(k))
                        objStreamWriter.Write(vbCrLf)
                    Next
                    ' The new session row is written with its live values, not from the text
                    ' arrays.
                    objStreamWriter.Write(kais(np))
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(mons(np))
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(seis(np))
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(tens(np))
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(dtss)
                    objStreamWriter.Write(","c)
                    ' The end time is taken as the row is written, so the minutes include the time
                    ' spent until saving.
                    dt1s = Now()
                    objStreamWriter.Write(dt1s)
                    objStreamWriter.Write(","c)
                    ' TotalMinutes gives fractional minutes, so a 12 minute 30 second session is
                    ' written as 12.5.
                    sadt(np) = dt1s - dtss
                    objStreamWriter.Write(sadt(np).TotalMinutes)
                    objStreamWriter.Write(vbCrLf)
                End Using
                FileClose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same steps as seiseki but for the level 2 file, and takes the number and name
    ''' from Form4; changes to the row layout must be made in both routines.
    ''' </summary>
    Sub seisekil2()
        Dim kakikomu As Boolean = True
        Try
            ' yomu2 fills n and the arrays from the level 2 file, in the same way yomu does for
            ' level 1.
            Call yomu2()
            FileClose()
            Exit Sub
        Catch ex As System.IO.FileNotFoundException
            MsgBox("成績ファイルが存在しません。新規作成します。")
            n = 1
            Exit Sub
        Catch ex As Exception
            MsgBox("成績ファイルが読めません。今回の成績は保存しません。")
            kakikomu = False
            Exit Sub
        Finally
            np = n + 1
            FileClose()
            If kakikomu Then
                ' Level 2 keeps its own file, so session numbers count separately for each level.
                mmfile2 = dvmei + ":\KCAI_V\KCAI_VDATA\level2\seisekif2.csv"
                Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("UTF-8")
                Using objStreamWriter As New System.IO.StreamWriter(mmfile2, False, enc)
                    ban = Form4.TextBox4.Text
                    simei = Form4.TextBox3.Text
                    mons(np) = mon
                    seis(np) = sei
                    If mon > 0 Then ten = Int(sei / mon * 100 + 0.5) Else ten = 0
                    tens(np) = ten
                    kais(np) = n
                    ssfile = "分数"
                    objStreamWriter.Write("算数")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(ssfile)
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(ban)
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(simei)
                    objStreamWriter.Write(vbCrLf)
                    objStreamWriter.Write("回数")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write("問題数")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write("正解数")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write("点数")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write("開始時")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write("終了時")
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write("経過時間(分)")
                    objStreamWriter.Write(vbCrLf)
                    For k = 2 To n
                        objStreamWriter.Write(kais(k))
                        objStreamWriter.Write(","c)
                        objStreamWriter.Write(mons(k))
                        objStreamWriter.Write(","c)
                        objStreamWriter.Write(seis(k))
                        objStreamWriter.Write(","c)
                        objStreamWriter.Write(tens(k))
                        objStreamWriter.Write(","c)
                        objStreamWriter.Write(dtsm(k))
                        objStreamWriter.Write(","c)
                        objStreamWriter.Write(dt1m(k))
                        objStreamWriter.Write(","c)
                        objStreamWriter.Write(sadtm(k))
                        objStreamWriter.Write(vbCrLf)
                    Next
                    objStreamWriter.Write(kais(np))
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(mons(np))
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(seis(np))
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(tens(np))
                    objStreamWriter.Write(","c)
                    objStreamWriter.Write(dtss)
                    objStreamWriter.Write(","c)
                    dt1s = Now()
                    objStreamWriter.Write(dt1s)
                    objStreamWriter.Write(","c)
                    sadt(np) = dt1s - dtss
                    objStreamWriter.Write(sadt(np).TotalMinutes)
                    objStreamWriter.Write(vbCrLf)
                End Using
                FileClose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Throws FileNotFoundException when the level 1 file is missing, and seiseki catches it to
    ''' start a new file.
    ''' </summary>
    Sub yomu()
        mmfile = dvmei + ":\KCAI_V\KCAI_VDATA\level1\seisekif.csv"
        Using objStreamReader As New System.IO.StreamReader(mmfile)
            Dim buf, tt2() As String
            buf = objStreamReader.ReadLine()
            n = 0
            Dim i, j As Integer
            i = 0
            ' buf <> "" is False both for Nothing at end of file and for a blank line, so reading
            ' stops at the first blank line.
            Do While buf <> ""
                tt2 = Split(buf, ",")
                For j = 0 To UBound(tt2)
                    ' Each field is taken as it stands, so old rows are written back unchanged.
                    ' km has rows and columns 0 to 50, so a file longer than 51 lines throws here.
                    km(i, j) = tt2(j)
                Next
                i = i + 1
                buf = objStreamReader.ReadLine()
                ' n counts the lines read, so after the loop it is one past the last row index.
                n = n + 1
            Loop
            ' Five lines give n = 5 and then 4, the last row index; an empty file leaves n = -1
            ' and the copy loop below runs zero times.
            n = n - 1
            ' The header lines are copied too, into indexes 0 and 1, and the writers skip them by
            ' starting at 2.
            For i = 0 To n
                kais(i) = km(i, 0)
                mons(i) = km(i, 1)
                seis(i) = km(i, 2)
                tens(i) = km(i, 3)
                dtsm(i) = km(i, 4)
                dt1m(i) = km(i, 5)
                sadtm(i) = km(i, 6)
            Next
        End Using
        FileClose()
    End Sub
    ''' <summary>
    ''' Same parsing as yomu for the level 2 file; seisekil2 relies on it for n and the row arrays.
    ''' </summary>
    Sub yomu2()
        mmfile2 = dvmei + ":\KCAI_V\KCAI_VDATA\level2\seisekif2.csv"
        Using objStreamReader As New System.IO.StreamReader(mmfile2)
            Dim buf, tt2() As String
            buf = objStreamReader.ReadLine()
            n = 0
            Dim i, j As Integer
            i = 0
            Do While buf <> ""
                tt2 = Split(buf, ",")
                For j = 0 To UBound(tt2)
                    km(i, j) = tt2(j)
                Next
                i = i + 1
                buf = objStreamReader.ReadLine()
                n = n + 1
            Loop
            n = n - 1
            For i = 0 To n
                kais(i) = km(i, 0)
                mons(i) = km(i, 1)
                seis(i) = km(i, 2)
                tens(i) = km(i, 3)
                dtsm(i) = km(i, 4)
                dt1m(i) = km(i, 5)
                sadtm(i) = km(i, 6)
            Next
        End Using
        FileClose()
    End Sub
    ''' <summary>
    ''' Reads the level 1 file with the same loop as yomu, then fills Form3: the first header line
    ''' goes to ListView2 and the session rows go to ListView1.
    ''' </summary>
    Sub seisekih_level1()
        mmfile = dvmei + ":\KCAI_V\KCAI_VDATA\level1\seisekif.csv"
        Using objStreamReader As New System.IO.StreamReader(mmfile)
            Dim buf, tt2() As String
            buf = objStreamReader.ReadLine()
            n = 0
            Dim i, j As Integer
            i = 0
            Do While buf <> ""
                tt2 = Split(buf, ",")
                For j = 0 To UBound(tt2)
                    ' Each field gets a leading space, which the Trim calls below remove for the
                    ' session rows but which stays on the header cells in ListView2.
                    km(i, j) = " " + tt2(j)
                Next
                i = i + 1
                buf = objStreamReader.ReadLine()
                n = n + 1
            Loop
            n = n - 1
            For i = 0 To n
                kais(i) = km(i, 0)
                mons(i) = km(i, 1)
                seis(i) = km(i, 2)
                tens(i) = km(i, 3)
                dtsm(i) = km(i, 4)
                dt1m(i) = km(i, 5)
                sadtm(i) = km(i, 6)
            Next
            With Form3
                .Label1.Text = "分数計算レベル1成績記録表"
                .Label2.Text = Now.ToString
                ' Only the items are cleared; the column headers are added again on each call.
                .ListView1.Items.Clear()
                .ListView2.Items.Clear()
                .ListView2.View = View.Details
                .ListView2.Columns.Add("科目", 130, HorizontalAlignment.Left)
                .ListView2.Columns.Add("分野", 80, HorizontalAlignment.Left)
                .ListView2.Columns.Add("番号", 40, HorizontalAlignment.Left)
                .ListView2.Columns.Add("氏名", 100, HorizontalAlignment.Left)
                Dim lv As New ListViewItem()
                i = 0
                ' Row 0 is the first header line: subject, field, number and name.
                lv.Text = km(i, 0)
                lv.SubItems.Add(km(i, 1))
                lv.SubItems.Add(km(i, 2))
                lv.SubItems.Add(km(i, 3))
                .ListView2.Items.Add(lv)
                .ListView1.View = View.Details
                .ListView1.Columns.Add("回数", 40, HorizontalAlignment.Left)
                .ListView1.Columns.Add("問題数", 60, HorizontalAlignment.Left)
                .ListView1.Columns.Add("正解数", 60, HorizontalAlignment.Left)
                .ListView1.Columns.Add("点数", 60, HorizontalAlignment.Left)
                .ListView1.Columns.Add("開始時", 160, HorizontalAlignment.Left)
                .ListView1.Columns.Add("終了時", 160, HorizontalAlignment.Left)
                .ListView1.Columns.Add("経過時間（分）", 160, HorizontalAlignment.Left)
                ' Starts at 2 to skip both header lines; with n = 4, rows 2 to 4 are shown.
                For i = 2 To n
                    Dim lv5 As New ListViewItem(km(i, 0))
                    ' The text passed to the constructor is replaced here by the trimmed value.
                    lv5.Text = km(i, 0).Trim
                    lv5.SubItems.Add(km(i, 1).Trim)
                    lv5.SubItems.Add(km(i, 2).Trim)
                    lv5.SubItems.Add(km(i, 3).Trim)
                    lv5.SubItems.Add(km(i, 4).Trim)
                    lv5.SubItems.Add(km(i, 5).Trim)
                    lv5.SubItems.Add(km(i, 6).Trim)
                    .ListView1.Items.Add(lv5)
                Next
            End With
        End Using
        FileClose()
    End Sub
    ''' <summary>
    ''' Same as seisekih_level1 but reads the level 2 file and sets the level 2 title; both routines
    ''' fill the same Form3 controls.
    ''' </summary>
    Sub seisekih_level2()
        mmfile2 = dvmei + ":\KCAI_V\KCAI_VDATA\level2\seisekif2.csv"
        Using objStreamReader As New System.IO.StreamReader(mmfile2)
            Dim buf, tt2() As String
            buf = objStreamReader.ReadLine()
            n = 0
            Dim i, j As Integer
            i = 0
            Do While buf <> ""
                tt2 = Split(buf, ",")
                For j = 0 To UBound(tt2)
                    ' The leading space matches the level 1 display, and Trim removes it again for
                    ' ListView1.
                    km(i, j) = " " + tt2(j)
                Next
                i = i + 1
                buf = objStreamReader.ReadLine()
                n = n + 1
            Loop
            n = n - 1
            For i = 0 To n
                kais(i) = km(i, 0)
                mons(i) = km(i, 1)
                seis(i) = km(i, 2)
                tens(i) = km(i, 3)
                dtsm(i) = km(i, 4)
                dt1m(i) = km(i, 5)
                sadtm(i) = km(i, 6)
            Next
            With Form3
                .Label1.Text = "分数計算レベル2成績記録表"
                .Label2.Text = Now.ToString
                .ListView1.Items.Clear()
                .ListView2.Items.Clear()
                .ListView2.View = View.Details
                .ListView2.Columns.Add("科目", 130, HorizontalAlignment.Left)
                .ListView2.Columns.Add("分野", 80, HorizontalAlignment.Left)
                .ListView2.Columns.Add("番号", 40, HorizontalAlignment.Left)
                .ListView2.Columns.Add("氏名", 100, HorizontalAlignment.Left)
                Dim lv As New ListViewItem()
                i = 0
                lv.Text = km(i, 0)
                lv.SubItems.Add(km(i, 1))
                lv.SubItems.Add(km(i, 2))
                lv.SubItems.Add(km(i, 3))
                .ListView2.Items.Add(lv)
                .ListView1.View = View.Details
                .ListView1.Columns.Add("回数", 40, HorizontalAlignment.Left)
                .ListView1.Columns.Add("問題数", 60, HorizontalAlignment.Left)
                .ListView1.Columns.Add("正解数", 60, HorizontalAlignment.Left)
                .ListView1.Columns.Add("点数", 60, HorizontalAlignment.Left)
                .ListView1.Columns.Add("開始時", 160, HorizontalAlignment.Left)
                .ListView1.Columns.Add("終了時", 160, HorizontalAlignment.Left)
                .ListView1.Columns.Add("経過時間（分）", 160, HorizontalAlignment.Left)
                ' Rows before index 2 are headers and are not listed as sessions.
                For i = 2 To n
                    Dim lv5 As New ListViewItem(km(i, 0))
                    lv5.Text = km(i, 0).Trim
                    lv5.SubItems.Add(km(i, 1).Trim)
                    lv5.SubItems.Add(km(i, 2).Trim)
                    lv5.SubItems.Add(km(i, 3).Trim)
                    lv5.SubItems.Add(km(i, 4).Trim)
                    lv5.SubItems.Add(km(i, 5).Trim)
                    lv5.SubItems.Add(km(i, 6).Trim)
                    .ListView1.Items.Add(lv5)
                Next
            End With
        End Using
        FileClose()
    End Sub
End Module
