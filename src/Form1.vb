''' <summary>
''' Keeps a grid of machine numbers (rows) against about a year of dates (columns), where each cell
''' holds a one-character state that cycles on every click, and stores it as a single text line in
''' data.txt in the program folder. The grid lives in two shared forms: the "|"-separated line
''' x_1行のデータ and the string matrix x_pri_朝一台の2次元DATA parsed from it. Row edits (add, delete, rename,
''' move) rebuild the line from the matrix, rewrite it with regular expressions and parse it back,
''' so the build sub must run before any edit or save and the parse sub after it. Three bitmaps are
''' drawn from the matrix (row labels, date header, cell grid), and the scroll handlers keep them
''' aligned by shifting their locations. A key check on user.ini decides whether more than three
''' rows may be added.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加してください。

    End Sub

    'ファイル保存用
    Dim x_pri_ファイル名 As String = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "data.txt") 'ファイル名（プログラムのフォルダ）
    ''' <summary>
    ''' Size in pixels of one grid cell, used as both width and height, so pixel coordinates are
    ''' turned into row and column indexes by integer division by this value.
    ''' </summary>
    Dim x_pri_セル幅 As Integer = 16                '1つのセルの幅（ドット）

    'クリックしたところのデータを記録
    Dim x_pri_クリックしたセルの行 As Integer        'クリックしたところの行
    Dim x_pri_クリックしたセルの列 As Integer        'クリックしたところの列
    ''' <summary>
    ''' Picks the mode of the cell-drawing sub: False redraws the whole grid from the matrix, True
    ''' advances only the clicked cell; the main picture's MouseDown sets it just around the call.
    ''' </summary>
    Dim x_pri_セルをクリックした As Boolean = False  'セルをクリックして描画する間だけTrue

    '日付関係
    Dim x_基準日 As Date             '基準とする日付
    ''' <summary>
    ''' With 62 days after the base date and 365 - 62 = 303 days before it, the date range spans 366
    ''' days with the base date at index 303.
    ''' </summary>
    Dim x_pri_今日の後に表示する日数 As Integer = 62 '基準とする日付より後に表示する日数
    Dim x_pri_今日の前に表示する日数 As Integer = 365 - x_pri_今日の後に表示する日数 '基準とする日付より前に表示する日数
    Dim x_pri_日付START As Date      '最初の日付。基準日より前の10ヶ月目くらいまで
    Dim x_pri_日付END As Date        '基準日より後の最後の日付
    ''' <summary>
    ''' Holds one Date per displayed column, index 0 being x_pri_日付START, so a column index maps
    ''' straight to its date.
    ''' </summary>
    Dim x_pri_表示する日付() As Date '配列。[]に期間内の日付を入れる。

    ''' <summary>
    ''' Serialized grid: rows joined by "|", each row being "number;yyMMdd@S~yyMMdd@S~...", where S
    ''' is the state character at position 7 of each entry; this is the exact text written to and
    ''' read from the data file.
    ''' </summary>
    Dim x_1行のデータ As String = "" '1行のデータ
    ''' <summary>
    ''' Row = machine, column 0 = machine number, columns 1 and up = "yyMMdd@S" entries; rows with
    ''' fewer entries than the widest row leave Nothing in the extra cells, which every reader
    ''' skips.
    ''' </summary>
    Dim x_pri_朝一台の2次元DATA(0, 0) As String     'データ2次元配列 （各台ごとに、1行のデータを必要なカラムに分割したものを、配列に入れる）
    ''' <summary>
    ''' Copy of column 0 in row order; its length sets the row count of every bitmap and the
    ''' vertical scroll range.
    ''' </summary>
    Dim x_pri_表示する台番号() As String            '配列。[]に台番号を入れる。

    ''' <summary>
    ''' Used to load the state GIFs as embedded manifest resources, so each state character needs a
    ''' matching resource name.
    ''' </summary>
    Dim x_pri_Assembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()

    ''' <summary>
    ''' Holds the first token of a key that passed func_key_check; left empty when unregistered,
    ''' which turns on the three-row limit when adding.
    ''' </summary>
    Public x_pub_mail As String = ""

    ''' <summary>
    ''' Parses x_1行のデータ into the matrix: one row per "|" segment, and each row split on ";" and "~"
    ''' so the machine number lands in column 0 and each dated entry in the next column.
    ''' </summary>
    Private Sub x_pri_朝一台の2次元DATAにデータを入れる_sub()
        'x_1行のデータ文字列から、記号（|,;@~）を取り除き、
        '2次元配列にデータを入れる


        Dim x_最後の列 As Integer = 0
        '行末の|は削除
        x_1行のデータ = System.Text.RegularExpressions.Regex.Replace(x_1行のデータ, "\|\Z", "")
        ' With the trailing "|" removed first, "A;x|B;y|" splits to exactly two rows instead of a
        ' third empty one; an empty line still gives one row whose number is an empty string.
        Dim x_1行のデータ_SPLIT_1() As String = x_1行のデータ.Split("|")       'x_1行のデータを|で分割
        Dim x_1行のデータ_SPLIT_2() As String
        Dim x_列 As Integer
        ' Starts with a single column because the widest row is not known until each row is split.
        x_pri_朝一台の2次元DATA = New String(x_1行のデータ_SPLIT_1.Length - 1, x_最後の列) {}
        For x_1 As Integer = 0 To x_1行のデータ_SPLIT_1.Length - 1
            x_1行のデータ_SPLIT_2 = System.Text.RegularExpressions.Regex.Split(x_1行のデータ_SPLIT_1(x_1), "[;~]")
            ' ReDim Preserve may only change the last dimension, so the row count is fixed first
            ' and columns are widened as wider rows appear; e.g. rows with 2 and then 4 fields
            ' grow the matrix from 2 to 4 columns.
            If x_1行のデータ_SPLIT_2.Length - 1 > x_最後の列 Then
                x_最後の列 = x_1行のデータ_SPLIT_2.Length - 1
                ReDim Preserve x_pri_朝一台の2次元DATA(x_1行のデータ_SPLIT_1.Length - 1, x_最後の列)
            End If

            ' Fills only as many columns as this row has, leaving the rest Nothing.
            For x_列 = 0 To x_1行のデータ_SPLIT_2.Length - 1
                x_pri_朝一台の2次元DATA(x_1, x_列) = x_1行のデータ_SPLIT_2(x_列)
            Next

        Next x_1
    End Sub

    ''' <summary>
    ''' Serializes the matrix back into x_1行のデータ, skipping Nothing (and empty) cells, so erased
    ''' entries disappear from the saved line.
    ''' </summary>
    Private Sub x_1行のデータを作成_sub()
        'x_pri_朝一台の2次元DATA（データが入っている2次元配列）を|,;@~区切りの1行の文字に戻す
        Dim x_1 As Integer
        Dim x_2 As Integer
        x_1行のデータ = ""

        ' Example: rows ["12","240101@1"] and ["34",Nothing] first give "|12;240101@1~|34;", which
        ' the regex steps below turn into "12;240101@1|34;000000@0|".
        For x_1 = 0 To x_pri_朝一台の2次元DATA.GetLength(0) - 1
            For x_2 = 0 To x_pri_朝一台の2次元DATA.GetLength(1) - 1
                ' For strings, "<> Nothing" is also False for "", so an empty machine number from
                ' an empty file produces no text and the result stays "".
                If x_pri_朝一台の2次元DATA(x_1, x_2) <> Nothing Then
                    ' Column 0 opens a new row with "|" and ends the number with ";"; every later
                    ' entry is followed by "~", and the stray separators are trimmed below.
                    If x_2 = 0 Then
                        x_1行のデータ = x_1行のデータ & "|" & x_pri_朝一台の2次元DATA(x_1, x_2) & ";"
                    Else
                        x_1行のデータ = x_1行のデータ & x_pri_朝一台の2次元DATA(x_1, x_2) & "~"
                    End If
                End If
            Next x_2
        Next x_1

        If x_1行のデータ <> "" Then
            x_1行のデータ = System.Text.RegularExpressions.Regex.Replace(x_1行のデータ, "\A\|", "") '先頭の|は削除
            x_1行のデータ = System.Text.RegularExpressions.Regex.Replace(x_1行のデータ, "\|\Z", "") '行末の|は削除
            ' A "~" left before the next row's "|" is dropped so entries end cleanly at the row
            ' boundary.
            x_1行のデータ = System.Text.RegularExpressions.Regex.Replace(x_1行のデータ, "~\|", "|") '行末に~があったら|に置き換え
            x_1行のデータ = System.Text.RegularExpressions.Regex.Replace(x_1行のデータ, "~\Z", "") '行末の~は削除
            ' A row whose entries were all erased ends in ";" with nothing after it; the
            ' placeholder "000000@0" is put back so the row keeps a data column and the click code
            ' finds a state-0 slot to reuse.
            x_1行のデータ = System.Text.RegularExpressions.Regex.Replace(x_1行のデータ, ";(?=\||\Z)", ";000000@0") 'データが全て消された台は、追加した時と同じ000000@0に戻す
            ' A non-empty line always ends in "|", which the add handler relies on when it appends
            ' a new row directly.
            x_1行のデータ = x_1行のデータ & "|"
        End If
    End Sub

    ''' <summary>
    ''' Draws the machine-number column into a new bitmap, one 16-pixel row per matrix row,
    ''' highlighting the row whose number equals the text box; the TextChanged handler calls it so
    ''' the highlight follows typing.
    ''' </summary>
    Private Sub 台番号を表示_sub()
        '2次元配列x_pri_朝一台の2次元DATAに格納された台番号を画面に表示
        '表示した台番号を
        '配列x_pri_表示する台番号[]に入れる

        Dim x_1 As Integer
        Dim x_台番号を表示_center As Integer

        ' Re-sized on every call, so this array always matches the current matrix row order after
        ' moves, deletes and renames.
        ReDim x_pri_表示する台番号(x_pri_朝一台の2次元DATA.GetLength(0) - 1)  'ReDim
        For x_1 = 0 To x_pri_朝一台の2次元DATA.GetLength(0) - 1      '配列.要素数(0)=行数　配列.要素数(1)=列数
            x_pri_表示する台番号(x_1) = x_pri_朝一台の2次元DATA(x_1, 0)   'x_pri_朝一台の2次元DATA(x行, y列)
        Next x_1

        ' Maximum equals the row count, which lets the vertical scroll handlers turn Value into a
        ' pixel offset of exactly 16 * Value.
        P朝一台_VScrollBar1.Maximum = x_pri_表示する台番号.Length

        Dim x_台番号を表示_sub_台番号Y As Integer
        Dim x_台番号を表示_sub_台番号Font As New System.Drawing.Font("MS UI Gothic", 9)    'Font

        Dim x_台番号を表示_sub_台番号文字色 As Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Black)
        Dim x_台番号を表示_sub_台番号塗りつぶし色 As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.SkyBlue) '選択した台番号の塗りつぶし色

        Dim x_台番号を表示_sub_台番号Format As New System.Drawing.StringFormat

        ' Far alignment with the x coordinate set just inside the panel's right edge right-aligns
        ' the numbers, so the bitmap depends on the panel width and is redrawn when the splitter
        ' moves.
        x_台番号を表示_sub_台番号Format.Alignment = Drawing.StringAlignment.Far

        'DrawString（文字, Font, Brush 文字色, X, Y, StringFormat）を使用。
        Dim x_台番号を表示_sub_台番号BMP As New System.Drawing.Bitmap(P朝一台_Panel_台番号.Width, x_pri_セル幅 * x_pri_表示する台番号.Length) 'プレビュー用イメージBMPにBMPデータを格納
        ' Bitmap height is rows * 16, so with AutoSize the picture box height matches the row
        ' count and a click's e.Y \ 16 always falls on an existing row.
        Dim x_台番号を表示_sub_台番号gr As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(x_台番号を表示_sub_台番号BMP) 'プレビュー用イメージBMPに描画する
        x_台番号を表示_sub_台番号gr.Clear(System.Drawing.Color.White) '白で塗りつぶす（クリア）

        x_台番号を表示_center = P朝一台_Panel_台番号.Width - 5                'X座標

        For x_1 = 0 To x_pri_表示する台番号.Length - 1
            ' Matches on exact text, so only the row whose number equals the trimmed text box
            ' value is filled.
            If P朝一台_TextBox_台番号.Text = x_pri_表示する台番号(x_1) Then
                x_台番号を表示_sub_台番号gr.FillRectangle(x_台番号を表示_sub_台番号塗りつぶし色, 0, x_pri_セル幅 * x_1, x_台番号を表示_sub_台番号BMP.Width, x_pri_セル幅) 'セルを塗りつぶす処理
            End If

            x_台番号を表示_sub_台番号Y = 1 + x_pri_セル幅 * x_1      'Y座標
            x_台番号を表示_sub_台番号gr.DrawString(x_pri_表示する台番号(x_1), x_台番号を表示_sub_台番号Font, x_台番号を表示_sub_台番号文字色, x_台番号を表示_center, x_台番号を表示_sub_台番号Y, x_台番号を表示_sub_台番号Format)
        Next x_1

        P朝一台_PictureBox_台番号.SizeMode = PictureBoxSizeMode.AutoSize
        ' The previous bitmap is disposed before being replaced because each call allocates a new
        ' one.
        If Not P朝一台_PictureBox_台番号.Image Is Nothing Then P朝一台_PictureBox_台番号.Image.Dispose() '前の画像を破棄
        P朝一台_PictureBox_台番号.Image = x_台番号を表示_sub_台番号BMP
        x_台番号を表示_sub_台番号gr.Dispose()
        x_台番号を表示_sub_台番号Font.Dispose()
        x_台番号を表示_sub_台番号文字色.Dispose()
        x_台番号を表示_sub_台番号塗りつぶし色.Dispose()
        x_台番号を表示_sub_台番号Format.Dispose()
    End Sub

    ''' <summary>
    ''' Fills x_pri_表示する日付 with every day from 303 days before to 62 days after the given date, sets
    ''' the horizontal scroll range, and draws a header bitmap with the year, month, day and weekday
    ''' stacked in each 16-pixel column.
    ''' </summary>
    Private Sub 日付を表示_Sub(ByVal x_基準日 As Date)
        '基準となる日付より、365日（とその前）を、画面上部に表示
        '表示した日付を
        '配列x_pri_表示する日付[]に入れる


        Dim x_1 As Integer
        ' For a base date of 2024-06-30, START is 303 days earlier (2023-09-01) and END 62 days
        ' later (2024-08-31).
        x_pri_日付START = DateAdd(DateInterval.Day, -x_pri_今日の前に表示する日数, x_基準日)
        x_pri_日付END = DateAdd(DateInterval.Day, x_pri_今日の後に表示する日数, x_基準日)    'x_pri_日付STARTから1年後
        ' DateDiff gives 365 for that span, and ReDim takes it as the upper bound, so the array
        ' holds 366 dates with both ends included.
        ReDim x_pri_表示する日付(DateDiff(DateInterval.Day, x_pri_日付START, x_pri_日付END, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

        For x_1 = 0 To x_pri_表示する日付.Length - 1
            x_pri_表示する日付(x_1) = DateAdd(DateInterval.Day, x_1, x_pri_日付START) 'x_pri_表示する日付()に1日ずつ増やしながら入れる
        Next x_1


        ' Maximum equals the number of columns, so the horizontal scroll handlers offset the
        ' pictures by exactly 16 * Value pixels.
        P朝一台_HScrollBar1.Maximum = x_pri_表示する日付.Length

        Dim x_表示する日付_sub_年Y As Integer
        Dim x_表示する日付_sub_月Y As Integer
        Dim x_表示する日付_sub_日Y As Integer

        Dim x_表示する日付_sub_日付Font As New System.Drawing.Font("MS UI Gothic", 9) 'Font

        Dim x_表示する日付_sub_日付文字色 As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Black) 'Font色　黒
        Dim x_表示する日付_sub_日付文字土色 As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Red) 'Font色　赤
        Dim x_表示する日付_sub_日付塗りつぶし色 As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.SkyBlue) '塗りつぶし色　水色

        Dim x_表示する日付_sub_日付Format As New System.Drawing.StringFormat
        Dim x_表示する日付_sub_日付Font_center As Integer                   'X座標

        x_表示する日付_sub_日付Format.Alignment = Drawing.StringAlignment.Center

        'DrawString（文字, Font, Brush 文字色, X, Y, StringFormat）を使用。
        Dim x_表示する日付_sub_日付BMP As New System.Drawing.Bitmap(x_pri_セル幅 * x_pri_表示する日付.Length, P朝一台_Panel_日付.Height) 'プレビュー用イメージBMPにBMPデータを格納
        ' Bitmap width is 16 pixels per date, the same width the cell grid uses, so header and
        ' grid line up column for column.
        Dim x_表示する日付_sub_日付gr As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(x_表示する日付_sub_日付BMP) 'プレビュー用イメージBMPに描画する
        x_表示する日付_sub_日付gr.Clear(System.Drawing.Color.White) '白で塗りつぶす（クリア）

        Dim x_1日付 As Date            '取り出した日付を格納する変数
        ' Each date is recomputed from START and the loop index, giving the same value as the
        ' array entry at that index.
        For x_1 = 0 To x_pri_表示する日付.Length - 1
            x_1日付 = DateAdd(DateInterval.Day, x_1, x_pri_日付START)
            ' Only the column for the current day is filled, so no column is marked when today
            ' lies outside the range (after moving a year back or forward).
            If Today.ToString = x_1日付 Then  '今日の日付のセルを色付け
                x_表示する日付_sub_日付gr.FillRectangle(x_表示する日付_sub_日付塗りつぶし色, x_pri_セル幅 * x_1, 0, x_pri_セル幅, x_表示する日付_sub_日付BMP.Height)
            End If

            ' Centre of column i is 9 + 16 * i, e.g. 57 for column 3.
            x_表示する日付_sub_日付Font_center = 9 + x_pri_セル幅 * x_1       'X座標

            'X座標（あたり）
            x_表示する日付_sub_年Y = 2      'Y座標
            ' Substring(2, 2) of a four-digit year gives its last two digits, shown after an
            ' apostrophe.
            x_表示する日付_sub_日付gr.DrawString("'" & DatePart(DateInterval.Year, x_1日付).ToString.Substring(2, 2), x_表示する日付_sub_日付Font, x_表示する日付_sub_日付文字色, x_表示する日付_sub_日付Font_center - 1, x_表示する日付_sub_年Y, x_表示する日付_sub_日付Format)
            x_表示する日付_sub_月Y = 11       'Y座標
            x_表示する日付_sub_日付gr.DrawString("・", x_表示する日付_sub_日付Font, x_表示する日付_sub_日付文字色, x_表示する日付_sub_日付Font_center, x_表示する日付_sub_月Y, x_表示する日付_sub_日付Format)
            x_表示する日付_sub_月Y = 19        'Y座標
            x_表示する日付_sub_日付gr.DrawString(DatePart(DateInterval.Month, x_1日付), x_表示する日付_sub_日付Font, x_表示する日付_sub_日付文字色, x_表示する日付_sub_日付Font_center, x_表示する日付_sub_月Y, x_表示する日付_sub_日付Format)  '月を表示
            x_表示する日付_sub_日Y = 28        'Y座標
            x_表示する日付_sub_日付gr.DrawString("・", x_表示する日付_sub_日付Font, x_表示する日付_sub_日付文字色, x_表示する日付_sub_日付Font_center, x_表示する日付_sub_日Y, x_表示する日付_sub_日付Format)
            x_表示する日付_sub_日Y = 36         'Y座標
            x_表示する日付_sub_日付gr.DrawString(DatePart(DateInterval.Day, x_1日付), x_表示する日付_sub_日付Font, x_表示する日付_sub_日付文字色, x_表示する日付_sub_日付Font_center, x_表示する日付_sub_日Y, x_表示する日付_sub_日付Format)
            ' WeekdayName returns a culture-dependent name, so the red Sunday colour applies only
            ' when the current culture gives this exact name; other days, and Sundays under other
            ' cultures, are drawn in black.
            If DateAndTime.WeekdayName(DateAndTime.Weekday(x_1日付)) = "日曜日" Then
                x_表示する日付_sub_日Y = 49           'Y座標
                x_表示する日付_sub_日付gr.DrawString(DateAndTime.WeekdayName(DateAndTime.Weekday(x_1日付), True), x_表示する日付_sub_日付Font, x_表示する日付_sub_日付文字土色, x_表示する日付_sub_日付Font_center, x_表示する日付_sub_日Y, x_表示する日付_sub_日付Format)
            Else
                x_表示する日付_sub_日Y = 49           'Y座標
                x_表示する日付_sub_日付gr.DrawString(DateAndTime.WeekdayName(DateAndTime.Weekday(x_1日付), True), x_表示する日付_sub_日付Font, x_表示する日付_sub_日付文字色, x_表示する日付_sub_日付Font_center, x_表示する日付_sub_日Y, x_表示する日付_sub_日付Format)
            End If

        Next x_1

        ' AutoSize makes the picture box take the bitmap's size, which the horizontal scroll code
        ' relies on for its offsets.
        P朝一台_PictureBox_日付.SizeMode = PictureBoxSizeMode.AutoSize
        If Not P朝一台_PictureBox_日付.Image Is Nothing Then P朝一台_PictureBox_日付.Image.Dispose() '前の画像を破棄
        P朝一台_PictureBox_日付.Image = x_表示する日付_sub_日付BMP
        x_表示する日付_sub_日付gr.Dispose()
        x_表示する日付_sub_日付Font.Dispose()
        x_表示する日付_sub_日付文字色.Dispose()
        x_表示する日付_sub_日付文字土色.Dispose()
        x_表示する日付_sub_日付塗りつぶし色.Dispose()
        x_表示する日付_sub_日付Format.Dispose()
    End Sub

    ''' <summary>
    ''' In full mode, builds the cell grid bitmap from the matrix; in click mode (x_pri_セルをクリックした
    ''' True), advances the clicked cell's state one step, updates the matrix entry and draws only
    ''' that one 16x16 tile onto the existing image.
    ''' </summary>
    Private Sub セルの画像_0123456XABCDEFq_gifを表示_sub()
        'クリックしたセルの画像を変更
        '0,1,2,3,4,5,6,X,A,B,C,D,E,F,q

        Dim x_セル色_BMP As Bitmap                                          'プレビュー用イメージBMPの型
        Dim gr As Graphics                                                  'プレビュー用イメージBMPに描画
        Dim x_gifFilename As String                                         'gifファイル名
        Dim x_行 As Integer
        Dim x_データの列 As Integer
        Dim x_セル描画 As Integer                                           '０オリジン

        If x_pri_セルをクリックした = False Then
            'クリックしていない
            x_セル色_BMP = New System.Drawing.Bitmap(x_pri_セル幅 * x_pri_表示する日付.Length, x_pri_セル幅 * x_pri_表示する台番号.Length) 'プレビュー用イメージBMPにBMPデータを格納
            ' Cells with no matching entry stay transparent on the new bitmap.
            gr = System.Drawing.Graphics.FromImage(x_セル色_BMP)                                                                                   'プレビュー用イメージBMPに描画する
            ' The loops cover rows by data columns by displayed dates, so the cost grows with
            ' their product; only entries whose date falls in the current range are drawn.
            For x_行 = 0 To x_pri_朝一台の2次元DATA.GetLength(0) - 1
                For x_データの列 = 1 To x_pri_朝一台の2次元DATA.GetLength(1) - 1
                    For x_セル描画 = 0 To x_pri_表示する日付.Length - 1
                        ' Nothing cells come from rows shorter than the widest row or from entries
                        ' erased by the q-to-0 step.
                        If Not x_pri_朝一台の2次元DATA(x_行, x_データの列) Is Nothing Then
                            ' The "000000" placeholder never equals a real yyMMdd value (month 00
                            ' does not exist), so placeholder entries are never drawn.
                            If Format(x_pri_表示する日付(x_セル描画), "yyMMdd") = x_pri_朝一台の2次元DATA(x_行, x_データの列).Substring(0, 6) Then
                                ' Character 7 of "yyMMdd@S" is the state S, so an entry "240315@B"
                                ' loads the resource ending in ".B.gif".
                                x_gifFilename = "パチンコ攻略データ帳_プロ用_." & x_pri_朝一台の2次元DATA(x_行, x_データの列).Substring(7, 1) & ".gif"

                                ' The stream and bitmap are disposed after each tile is drawn,
                                ' once per matching entry.
                                Using x_gifStream As System.IO.Stream = x_pri_Assembly.GetManifestResourceStream(x_gifFilename), x_gif As New System.Drawing.Bitmap(x_gifStream)
                                    gr.DrawImage(x_gif, x_セル描画 * x_pri_セル幅, x_行 * x_pri_セル幅)                                                                    '描画
                                End Using

                            End If
                        End If
                    Next x_セル描画
                Next x_データの列
            Next x_行

            ' The new full bitmap replaces and disposes the old one; click mode later draws into
            ' this same image, so this mode must have run at least once first.
            P朝一台_PictureBox_メイン.SizeMode = PictureBoxSizeMode.AutoSize
            If Not P朝一台_PictureBox_メイン.Image Is Nothing Then P朝一台_PictureBox_メイン.Image.Dispose() '前の画像を破棄
            P朝一台_PictureBox_メイン.Image = x_セル色_BMP
            gr.Dispose()
        Else
            'クリックしている
            If x_pri_朝一台の2次元DATA(0, 0) = Nothing Then
                ' An empty number in row 0 means the data has no machine rows at all (an empty
                ' file parses to one empty row), so there is nowhere to record the click.
                System.Windows.Forms.MessageBox.Show("先に台番号を追加して下さい。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Holds the resource name of the state after the click, drawn at the end.
            Dim x_GIFの名前 As String = ""                                  '「.gif」の前の数字　（前の状態を記録）
            Dim x_最後の列 As Integer                                      'クリックしたその行にて最後にデータがある列の数
            Dim x_紐付け As String = Nothing
            ' The clicked column index maps directly to its date through x_pri_表示する日付.
            Dim x_書き込む日付 As String = Format(x_pri_表示する日付(x_pri_クリックしたセルの列), "yyMMdd")
            ' Finds which entry in the clicked row to change: the first entry in state 0, or else
            ' the entry with the clicked date; x_最後の列 ends on the entry found, or on the last
            ' column if none matches.
            For x_データの列 = 1 To x_pri_朝一台の2次元DATA.GetLength(1) - 1
                x_最後の列 = x_データの列
                If Not x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_データの列) Is Nothing Then
                    ' A state-0 entry (the "000000@0" placeholder or one just created) is reused
                    ' by stamping the clicked date onto it, so new rows do not need an extra
                    ' column for their first mark.
                    If x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_データの列).Substring(7, 1) = "0" Then
                        x_紐付け = 0
                        ' The regex replaces the six digits before "@", so "000000@0" becomes e.g.
                        ' "240315@0", then the Select below moves it to state 1.
                        x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "\d\d\d\d\d\d@", x_書き込む日付 & "@")
                        Exit For
                    Else
                        ' An existing entry for the same date keeps its column; its current state
                        ' picks the next one below.
                        If x_書き込む日付 = x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_データの列).Substring(0, 6) Then
                            x_紐付け = x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_データの列).Substring(7, 1)
                            Exit For
                        End If
                    End If
                End If
            Next x_データの列

            ' No entry matched: a new "date@0" entry goes into the last column if it is free, or
            ' into a newly added column, which widens every row by one.
            If x_紐付け = Nothing Then
                x_紐付け = 0
                ' ReDim Preserve adds the column at the end, the only dimension VB can grow while
                ' keeping contents.
                If Not x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) Is Nothing Then
                    x_最後の列 = x_最後の列 + 1
                    ReDim Preserve x_pri_朝一台の2次元DATA(x_pri_朝一台の2次元DATA.GetLength(0) - 1, x_最後の列)
                End If
                ' The new entry starts in state 0 and the Select below moves it straight to state
                ' 1, so a first click on an empty date shows state 1.
                x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = x_書き込む日付 & "@0"
            End If

            ' States cycle 0 → 1 → 2 → 3 → 4 → 5 → 6 → X → A → B → C → D → E → F → q → 0; each
            ' case replaces the "@" state in the entry and picks the GIF for the new state.
            Select Case x_紐付け
                Case "1"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.2.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@1", "@2")
                Case "2"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.3.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@2", "@3")
                Case "3"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.4.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@3", "@4")
                Case "4"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.5.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@4", "@5")
                Case "5"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.6.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@5", "@6")
                Case "6"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.X.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@6", "@X")
                Case "X"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.A.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@X", "@A")
                Case "A"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.B.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@A", "@B")
                Case "B"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.C.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@B", "@C")
                Case "C"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.D.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@C", "@D")
                Case "D"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.E.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@D", "@E")
                Case "E"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.F.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@E", "@F")
                Case "F"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.q.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@F", "@q")
                Case "q"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.0.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@q", "@0")
                    ' Leaving q clears the entry to Nothing rather than storing state 0, so the
                    ' serializer drops it; if it was the row's only entry, the serializer restores
                    ' the placeholder.
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = Nothing
                Case "0"
                    x_GIFの名前 = "パチンコ攻略データ帳_プロ用_.1.gif"
                    x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列) = System.Text.RegularExpressions.Regex.Replace(x_pri_朝一台の2次元DATA(x_pri_クリックしたセルの行, x_最後の列), "@0", "@1")

            End Select

            ' Draws over the existing tile in the shown image instead of rebuilding the bitmap, so
            ' only this one cell changes on screen.
            gr = System.Drawing.Graphics.FromImage(P朝一台_PictureBox_メイン.Image)                                                           'プレビュー用イメージBMPに描画する

            Using x_gifStream As System.IO.Stream = x_pri_Assembly.GetManifestResourceStream(x_GIFの名前), x_gif As New System.Drawing.Bitmap(x_gifStream)
                gr.DrawImage(x_gif, x_pri_クリックしたセルの列 * x_pri_セル幅, x_pri_クリックしたセルの行 * x_pri_セル幅)                                  '描画
            End Using

            gr.Dispose()
            ' Invalidate is needed because drawing into the Image object does not make the picture
            ' box repaint by itself.
            P朝一台_PictureBox_メイン.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Checks registration from user.ini, ensures the data file exists, loads its last line, draws
    ''' all three bitmaps around today and scrolls the grid so today is near the right edge of the
    ''' view.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '起動するとき


        'KEYファイルがあれば登録されているメールアドレスを調べる
        Dim x_file_read As String = "user.ini"

        Dim strson As String = ""
        ' user.ini is a relative path, so it is looked up in the current directory, not
        ' necessarily the program folder.
        If System.IO.File.Exists(x_file_read) Then
            Dim objFile As System.IO.StreamReader = New System.IO.StreamReader(x_file_read, System.Text.Encoding.Default)
            strson = objFile.ReadToEnd
            objFile.Close()
        End If

        ' The key text is passed as is; a missing or failing key leaves x_pub_mail empty, which
        ' marks the program as unregistered.
        x_pub_mail = func_key_check(strson)

        If x_pub_mail <> "" Then
            '登録済み
            Panel6.Visible = False
            PictureBox6.Visible = True
        Else
            '未登録
            Panel6.Visible = True
            PictureBox6.Visible = False
        End If

        ' DataSave_Sub writes the still-empty x_1行のデータ, creating an empty data file so the read
        ' below never opens a missing file.
        If Not System.IO.File.Exists(x_pri_ファイル名) Then
            DataSave_Sub()
        End If

        Dim x_FILE1 As Integer = FreeFile()
        FileOpen(x_FILE1, x_pri_ファイル名, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        ' Each LineInput overwrites the variable, so only the last line of the file is kept; the
        ' file is expected to hold one line.
        Do Until EOF(x_FILE1) = True
            x_1行のデータ = LineInput(x_FILE1)
        Loop
        FileClose(x_FILE1)


        ' The order matters: the parse fills the matrix, the number drawing sets the row list, the
        ' date drawing sets the date array, and the cell drawing needs all three.
        x_pri_朝一台の2次元DATAにデータを入れる_sub()
        台番号を表示_sub()

        ' The base date is kept so the year buttons and the add handler redraw dates around the
        ' same point.
        x_基準日 = Today

        日付を表示_Sub(x_基準日)

        セルの画像_0123456XABCDEFq_gifを表示_sub()

        '今日の付近までスクロールする
        P朝一台_HScrollBar1.Value = x_pri_今日の前に表示する日数 + 1 - P朝一台_Panel_メイン.Width / x_pri_セル幅 + 7
        ' Example with a 640-pixel panel: Value = 303 + 1 - 40 + 7 = 271, and X = -(16 * 366 * 271
        ' / 366) = -4336, so columns 271 to 310 are visible and today (index 303) sits 7 columns
        ' from the right edge; Value must stay within the scrollbar's range or the assignment
        ' throws.
        P朝一台_PictureBox_メイン.Location = New System.Drawing.Point(x_pri_セル幅 * x_pri_表示する日付.Length * -(P朝一台_HScrollBar1.Value / P朝一台_HScrollBar1.Maximum), P朝一台_PictureBox_メイン.Location.Y)
        P朝一台_PictureBox_日付.Location = New System.Drawing.Point(P朝一台_PictureBox_メイン.Location.X, P朝一台_PictureBox_日付.Location.Y)
    End Sub

    ''' <summary>
    ''' Moves the row named in the text box one place up by swapping it with the row above in the
    ''' serialized line, then reparses and redraws.
    ''' </summary>
    Private Sub P朝一台_Button_台を上に移動_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles P朝一台_Button_台を上に移動.MouseDown
        P朝一台_TextBox_台番号.Text = Trim(P朝一台_TextBox_台番号.Text)
        P朝一台_TextBox_台番号.Focus()
        P朝一台_TextBox_台番号.SelectAll()

        If P朝一台_TextBox_台番号.Text = "" Then
            System.Windows.Forms.MessageBox.Show("台番号を入力して下さい。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            P朝一台_TextBox_台番号.Focus()
            P朝一台_TextBox_台番号.SelectAll()
            Exit Sub
        End If

        Dim x_sonzai As Boolean = False
        Dim x_台番号_数字 As Integer
        ' When the loop finds no match it leaves the index past the last row, but x_sonzai guards
        ' that case below.
        For x_台番号_数字 = 0 To x_pri_朝一台の2次元DATA.GetLength(0) - 1
            If x_pri_朝一台の2次元DATA(x_台番号_数字, 0) = P朝一台_TextBox_台番号.Text Then
                x_sonzai = True
                Exit For
            End If
        Next x_台番号_数字

        If x_sonzai = False Then
            System.Windows.Forms.MessageBox.Show("入力した台番号はありません。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            P朝一台_TextBox_台番号.Focus()
            P朝一台_TextBox_台番号.SelectAll()
            Exit Sub
        End If

        ' The first row cannot move up.
        If x_台番号_数字 = 0 Then
            Exit Sub
        End If

        x_1行のデータを作成_sub()
        ' Inserts a marker before the chosen row's number; the lookbehind only allows a match at
        ' the start or right after "|", and the trailing ";" ends the match, so "12" does not
        ' match inside "112;" or "12a;". The "$" doubling keeps the number literal in the
        ' replacement.
        x_1行のデータ = System.Text.RegularExpressions.Regex.Replace(x_1行のデータ, "(?<![^\|])" & System.Text.RegularExpressions.Regex.Escape(x_pri_朝一台の2次元DATA(x_台番号_数字, 0)) & ";", "←左右を入れ替える→" & x_pri_朝一台の2次元DATA(x_台番号_数字, 0).Replace("$", "$$") & ";")
        ' Swaps the segment before the marker with the marked one and drops the marker:
        ' "A;x|←→B;y|C;z|" becomes "B;y|A;x|C;z|".
        x_1行のデータ = System.Text.RegularExpressions.Regex.Replace(x_1行のデータ, "([^\|]+\|)←左右を入れ替える→([^\|]+\|)", "$2$1")
        x_pri_朝一台の2次元DATAにデータを入れる_sub()
        x_pri_クリックしたセルの行 = 0
        x_pri_クリックしたセルの列 = 0
        台番号を表示_sub()
        セルの画像_0123456XABCDEFq_gifを表示_sub()
    End Sub

    ''' <summary>
    ''' Moves the named row one place down by marking the row below it and applying the same swap,
    ''' which brings that lower row above the chosen one.
    ''' </summary>
    Private Sub P朝一台_Button_台を下に移動_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles P朝一台_Button_台を下に移動.MouseDown
        P朝一台_TextBox_台番号.Text = Trim(P朝一台_TextBox_台番号.Text)
        P朝一台_TextBox_台番号.Focus()
        P朝一台_TextBox_台番号.SelectAll()

        If P朝一台_TextBox_台番号.Text = "" Then
            System.Windows.Forms.MessageBox.Show("台番号を入力して下さい。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            P朝一台_TextBox_台番号.Focus()
            P朝一台_TextBox_台番号.SelectAll()
            Exit Sub
        End If

        Dim x_sonzai As Boolean = False
        Dim x_台番号_数字 As Integer
        For x_台番号_数字 = 0 To x_pri_朝一台の2次元DATA.GetLength(0) - 1
            If x_pri_朝一台の2次元DATA(x_台番号_数字, 0) = P朝一台_TextBox_台番号.Text Then
                x_sonzai = True
                Exit For
            End If
        Next x_台番号_数字

        If x_sonzai = False Then
            System.Windows.Forms.MessageBox.Show("入力した台番号はありません。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            P朝一台_TextBox_台番号.Focus()
            P朝一台_TextBox_台番号.SelectAll()
            Exit Sub
        End If

        ' The last row cannot move down.
        If x_台番号_数字 = x_pri_朝一台の2次元DATA.GetLength(0) - 1 Then
            Exit Sub
        End If

        x_1行のデータを作成_sub()
        ' The marker goes before row index + 1, so the swap below exchanges it with the chosen
        ' row, which ends up one place lower.
        x_1行のデータ = System.Text.RegularExpressions.Regex.Replace(x_1行のデータ, "(?<![^\|])" & System.Text.RegularExpressions.Regex.Escape(x_pri_朝一台の2次元DATA(x_台番号_数字 + 1, 0)) & ";", "←左右を入れ替える→" & x_pri_朝一台の2次元DATA(x_台番号_数字 + 1, 0).Replace("$", "$$") & ";")
        x_1行のデータ = System.Text.RegularExpressions.Regex.Replace(x_1行のデータ, "([^\|]+\|)←左右を入れ替える→([^\|]+\|)", "$2$1")
        x_pri_朝一台の2次元DATAにデータを入れる_sub()
        x_pri_クリックしたセルの行 = 0
        x_pri_クリックしたセルの列 = 0
        台番号を表示_sub()
        セルの画像_0123456XABCDEFq_gifを表示_sub()
    End Sub

    ''' <summary>
    ''' Picks a row by clicking its number: the row index comes from e.Y \ 16, and setting the text
    ''' box fires TextChanged, which redraws the highlight.
    ''' </summary>
    Private Sub P朝一台_PictureBox_台番号_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles P朝一台_PictureBox_台番号.MouseDown
        '台番号
        x_pri_クリックしたセルの行 = e.Y \ x_pri_セル幅     'クリックした行を割り出し
        ' The label bitmap is exactly rows * 16 high, so the computed index is always within the
        ' array.
        P朝一台_TextBox_台番号.Text = x_pri_表示する台番号(x_pri_クリックしたセルの行)
        P朝一台_TextBox_台番号.Focus()
        P朝一台_TextBox_台番号.SelectAll()
    End Sub

    ''' <summary>
    ''' Redraws the number column on every keystroke so the highlight tracks the exact typed value.
    ''' </summary>
    Private Sub P朝一台_TextBox_台番号_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P朝一台_TextBox_台番号.TextChanged
        台番号を表示_sub()
    End Sub

    ''' <summary>
    ''' Validates the typed number and appends it as a new row holding only the placeholder entry,
    ''' then reparses and redraws everything.
    ''' </summary>
    Private Sub P朝一台_Button_台を追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P朝一台_Button_台を追加.Click
        ' Unregistered use is limited to three rows: with three rows, 3 + 1 > 3 blocks the fourth.
        ' An empty file counts as one row, which still lets the first add through.
        If x_pub_mail = "" And x_pri_朝一台の2次元DATA.GetLength(0) + 1 > 3 Then
            System.Windows.Forms.MessageBox.Show("試用制限により、台番号の入力は3つまでです。　　　", "試用制限", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            P朝一台_TextBox_台番号.Focus()
            P朝一台_TextBox_台番号.SelectAll()
            Exit Sub
        End If

        P朝一台_TextBox_台番号.Text = Trim(P朝一台_TextBox_台番号.Text)

        If P朝一台_TextBox_台番号.Text = "" Then
            System.Windows.Forms.MessageBox.Show("台番号を入力して下さい。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            P朝一台_TextBox_台番号.Focus()
            P朝一台_TextBox_台番号.SelectAll()
            Exit Sub
        End If

        ' The same length limit is applied when renaming.
        If P朝一台_TextBox_台番号.Text.Length > 20 Then
            System.Windows.Forms.MessageBox.Show("20文字以内にして下さい。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            P朝一台_TextBox_台番号.Focus()
            P朝一台_TextBox_台番号.SelectAll()
            Exit Sub
        End If

        ' These four characters are the line's separators, so allowing them would break the parse
        ' and the regex edits.
        If System.Text.RegularExpressions.Regex.IsMatch(P朝一台_TextBox_台番号.Text, "[;@~\|]") = True Then
            System.Windows.Forms.MessageBox.Show("「 ; @ ~ | 」 は使用できません。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            P朝一台_TextBox_台番号.Focus()
            P朝一台_TextBox_台番号.SelectAll()
            Exit Sub
        End If


        Dim x_1 As Integer
        ' Comparison is exact and case-sensitive, which keeps names unique for the anchored
        ' regexes used by move, rename and delete.
        For x_1 = 0 To x_pri_朝一台の2次元DATA.GetLength(0) - 1
            If x_pri_朝一台の2次元DATA(x_1, 0) = P朝一台_TextBox_台番号.Text Then   '台番号が既に存在する場合
                System.Windows.Forms.MessageBox.Show("既に同じ台番号が使われています。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                P朝一台_TextBox_台番号.Focus()
                Exit Sub
            End If
        Next x_1

        ' The built line already ends with "|" when not empty, so the new row can be appended
        ' directly; "000000@0" gives the row a state-0 slot that the first click reuses.
        x_1行のデータを作成_sub()
        x_1行のデータ = x_1行のデータ & P朝一台_TextBox_台番号.Text & ";000000@0|"


        '台番号配列に追加する
        x_pri_朝一台の2次元DATAにデータを入れる_sub()
        x_pri_クリックしたセルの行 = 0
        x_pri_クリックしたセルの列 = 0
        台番号を表示_sub()
        日付を表示_Sub(x_基準日)
        セルの画像_0123456XABCDEFq_gifを表示_sub()

        P朝一台_TextBox_台番号.Focus()
        P朝一台_TextBox_台番号.SelectAll()
    End Sub

    ''' <summary>
    ''' After an OK confirmation, removes the named row's whole "number;...|" segment from the
    ''' serialized line and reparses; deleting the last row leaves an empty line, which parses to a
    ''' single empty row.
    ''' </summary>
    Private Sub P朝一台_Button_台を削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P朝一台_Button_台を削除.Click
        P朝一台_TextBox_台番号.Text = Trim(P朝一台_TextBox_台番号.Text)

        If P朝一台_TextBox_台番号.Text = "" Then
            System.Windows.Forms.MessageBox.Show("台番号を入力して下さい。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            P朝一台_TextBox_台番号.Focus()
            Exit Sub
        End If

        Dim x_sonzai As Boolean = False
        Dim x_台番号_数字 As Integer
        For x_台番号_数字 = 0 To x_pri_朝一台の2次元DATA.GetLength(0) - 1
            If x_pri_朝一台の2次元DATA(x_台番号_数字, 0) = P朝一台_TextBox_台番号.Text Then
                x_sonzai = True
                Exit For
            End If
        Next x_台番号_数字

        If x_sonzai = False Then
            System.Windows.Forms.MessageBox.Show("入力した台番号はありません。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            P朝一台_TextBox_台番号.Focus()
            P朝一台_TextBox_台番号.SelectAll()
            Exit Sub
        End If

        ' OKCancel can only give OK or Cancel (closing the box counts as Cancel), so the branches
        ' below cover every outcome.
        Dim x_DialogResult As DialogResult = System.Windows.Forms.MessageBox.Show("台番号「 " & P朝一台_TextBox_台番号.Text & " 」のデータを完全に削除します。　　　　" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "本当に削除しますか？", "削除", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Error)
        If x_DialogResult = Windows.Forms.DialogResult.OK Then
            x_1行のデータを作成_sub()
            Console.WriteLine(x_1行のデータ)
            ' The segment runs from the number up to and including its closing "|"; the lookbehind
            ' anchoring keeps numbers that end with the same text from being removed.
            x_1行のデータ = System.Text.RegularExpressions.Regex.Replace(x_1行のデータ, "(?<![^\|])" & System.Text.RegularExpressions.Regex.Escape(x_pri_朝一台の2次元DATA(x_台番号_数字, 0)) & ";[^\|]*\|", "")
            Console.WriteLine(x_1行のデータ)
            x_pri_朝一台の2次元DATAにデータを入れる_sub()
            x_pri_クリックしたセルの行 = 0
            x_pri_クリックしたセルの列 = 0
            台番号を表示_sub()
            セルの画像_0123456XABCDEFq_gifを表示_sub()
            ' Clearing the text box fires TextChanged, which redraws the number column without a
            ' highlight.
            P朝一台_TextBox_台番号.Text = Nothing
            P朝一台_TextBox_台番号.Focus()
        ElseIf x_DialogResult = Windows.Forms.DialogResult.Cancel Then
            P朝一台_TextBox_台番号.Focus()
            P朝一台_TextBox_台番号.SelectAll()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Renames a row through an input box that repeats until the new number is valid; an empty or
    ''' cancelled input leaves the data unchanged.
    ''' </summary>
    Private Sub ContextMenu_台番号を変更_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenu_台番号を変更.Click
        P朝一台_TextBox_台番号.Text = Trim(P朝一台_TextBox_台番号.Text)

        If P朝一台_TextBox_台番号.Text = "" Then
            System.Windows.Forms.MessageBox.Show("台番号を入力して下さい。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            P朝一台_TextBox_台番号.Focus()
            Exit Sub
        End If

        Dim x_sonzai As Boolean = False
        Dim x_台番号_数字 As Integer
        For x_台番号_数字 = 0 To x_pri_朝一台の2次元DATA.GetLength(0) - 1
            If x_pri_朝一台の2次元DATA(x_台番号_数字, 0) = P朝一台_TextBox_台番号.Text Then
                x_sonzai = True
                Exit For
            End If
        Next x_台番号_数字

        If x_sonzai = False Then
            System.Windows.Forms.MessageBox.Show("入力した台番号はありません。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            P朝一台_TextBox_台番号.Focus()
            P朝一台_TextBox_台番号.SelectAll()
            Exit Sub
        End If

        ' The initial text is overwritten by the first InputBox call before it is used.
        Dim x_新しい台番号 As String = "──キャンセル──"
        While True
            x_新しい台番号 = InputBox("台番号「 " & P朝一台_TextBox_台番号.Text & " 」を下記に変更します。" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "※20文字以内。数字以外もOKです。", "台番号の変更", P朝一台_TextBox_台番号.Text)
            x_新しい台番号 = Trim(x_新しい台番号)
            ' InputBox returns an empty string on Cancel, so cancelling and clearing the field
            ' both end the rename here.
            If x_新しい台番号 = "" Then
                Exit Sub
            End If

            If x_新しい台番号.Length > 20 Then
                System.Windows.Forms.MessageBox.Show("20文字以内にして下さい。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            ElseIf System.Text.RegularExpressions.Regex.IsMatch(x_新しい台番号, "[;@~\|]") = True Then
                System.Windows.Forms.MessageBox.Show("「 ; @ ~ | 」 は使用できません。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            ElseIf x_新しい台番号 <> P朝一台_TextBox_台番号.Text And Array.IndexOf(x_pri_表示する台番号, x_新しい台番号) >= 0 Then
                System.Windows.Forms.MessageBox.Show("既に同じ台番号が使われています。　　　", "入力エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Else
                Exit While
            End If
        End While

        x_1行のデータを作成_sub()
        ' Only the "number;" prefix of that row is replaced, so its dated entries stay as they
        ' were.
        x_1行のデータ = System.Text.RegularExpressions.Regex.Replace(x_1行のデータ, "(?<![^\|])" & System.Text.RegularExpressions.Regex.Escape(x_pri_朝一台の2次元DATA(x_台番号_数字, 0)) & ";", x_新しい台番号.Replace("$", "$$") & ";")
        x_pri_朝一台の2次元DATAにデータを入れる_sub()
        x_pri_クリックしたセルの行 = 0
        x_pri_クリックしたセルの列 = 0
        台番号を表示_sub()
        セルの画像_0123456XABCDEFq_gifを表示_sub()
        P朝一台_TextBox_台番号.Text = Nothing
        P朝一台_TextBox_台番号.Focus()
    End Sub

    ''' <summary>
    ''' Moves the date range back one year and redraws; the scrollbar value is kept, so the view
    ''' shows the same relative position a year earlier.
    ''' </summary>
    Private Sub P朝一台_Button_1年前を表示_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles P朝一台_Button_1年前を表示.MouseDown
        x_pri_クリックしたセルの行 = 0
        x_pri_クリックしたセルの列 = 0
        台番号を表示_sub()

        ' DateAdd by year keeps the month and day; for February 29 the result falls on February 28
        ' of the non-leap year.
        x_基準日 = DateAdd(DateInterval.Year, -1, x_基準日)
        日付を表示_Sub(x_基準日)

        セルの画像_0123456XABCDEFq_gifを表示_sub()
    End Sub

    ''' <summary>
    ''' Moves the date range forward one year, with the same redraw order and scroll behaviour as
    ''' the previous-year handler.
    ''' </summary>
    Private Sub P朝一台_Button_1年後を表示_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles P朝一台_Button_1年後を表示.MouseDown
        x_pri_クリックしたセルの行 = 0
        x_pri_クリックしたセルの列 = 0
        台番号を表示_sub()

        x_基準日 = DateAdd(DateInterval.Year, 1, x_基準日)
        日付を表示_Sub(x_基準日)

        セルの画像_0123456XABCDEFq_gifを表示_sub()

    End Sub

    ''' <summary>
    ''' Turns a click on the grid into row and column indexes and runs the cell-drawing sub in click
    ''' mode for that single cell.
    ''' </summary>
    Private Sub P朝一台_PictureBox_メイン_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles P朝一台_PictureBox_メイン.MouseDown
        'クリックしたセル（x_pri_クリックしたセルの行、x_pri_クリックしたセルの列）を取得。

        x_pri_クリックしたセルの列 = e.X \ x_pri_セル幅
        x_pri_クリックしたセルの行 = e.Y \ x_pri_セル幅

        ' The flag is set only for this call and reset right after, so every other redraw uses
        ' full mode.
        x_pri_セルをクリックした = True
        セルの画像_0123456XABCDEFq_gifを表示_sub()
        x_pri_セルをクリックした = False
    End Sub

    ''' <summary>
    ''' Since Maximum equals the row count, Y = -(16 * rows * Value / rows) = -16 * Value, so Value
    ''' is the top visible row; the number column copies the same Y to stay aligned.
    ''' </summary>
    Private Sub P朝一台_VScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles P朝一台_VScrollBar1.Scroll
        P朝一台_PictureBox_メイン.Location = New System.Drawing.Point(P朝一台_PictureBox_メイン.Location.X, x_pri_セル幅 * x_pri_表示する台番号.Length * -(P朝一台_VScrollBar1.Value / P朝一台_VScrollBar1.Maximum))
        P朝一台_PictureBox_台番号.Location = New System.Drawing.Point(P朝一台_PictureBox_台番号.Location.X, P朝一台_PictureBox_メイン.Location.Y)
    End Sub

    ''' <summary>
    ''' As with the vertical bar, X = -16 * Value, making Value the leftmost visible date column,
    ''' and the date header copies the X.
    ''' </summary>
    Private Sub P朝一台_HScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles P朝一台_HScrollBar1.Scroll
        P朝一台_PictureBox_メイン.Location = New System.Drawing.Point(x_pri_セル幅 * x_pri_表示する日付.Length * -(P朝一台_HScrollBar1.Value / P朝一台_HScrollBar1.Maximum), P朝一台_PictureBox_メイン.Location.Y)
        P朝一台_PictureBox_日付.Location = New System.Drawing.Point(P朝一台_PictureBox_メイン.Location.X, P朝一台_PictureBox_日付.Location.Y)
    End Sub

    ''' <summary>
    ''' Scrolls the grid one row per wheel notch, up for positive Delta and down for negative,
    ''' within the scrollbar's range, then applies the same offset formula as the vertical scroll
    ''' handler.
    ''' </summary>
    Protected Overrides Sub OnMouseWheel(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' "And" evaluates both sides, which is harmless here because both are plain comparisons.
        If e.Delta >= 0 And P朝一台_VScrollBar1.Minimum < P朝一台_VScrollBar1.Value Then
            P朝一台_VScrollBar1.Value = P朝一台_VScrollBar1.Value - 1
        ElseIf e.Delta < 0 And P朝一台_VScrollBar1.Value < P朝一台_VScrollBar1.Maximum Then
            P朝一台_VScrollBar1.Value = P朝一台_VScrollBar1.Value + 1
        Else
            Exit Sub
        End If

        P朝一台_PictureBox_メイン.Location = New System.Drawing.Point(P朝一台_PictureBox_メイン.Location.X, x_pri_セル幅 * x_pri_表示する台番号.Length * -(P朝一台_VScrollBar1.Value / P朝一台_VScrollBar1.Maximum))
        P朝一台_PictureBox_台番号.Location = New System.Drawing.Point(P朝一台_PictureBox_台番号.Location.X, P朝一台_PictureBox_メイン.Location.Y)
    End Sub

    ''' <summary>
    ''' The number bitmap width and right-aligned text position come from the panel width, so it is
    ''' redrawn after the splitter changes that width.
    ''' </summary>
    Private Sub P朝一台_Splitter1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles P朝一台_Splitter1.SplitterMoved
        台番号を表示_sub()
    End Sub

    ''' <summary>
    ''' Builds the line from the matrix and writes it to the data file, replacing its contents.
    ''' </summary>
    Private Sub Button_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P朝一台_Button_保存.Click
        Dim x_fline1 As Integer

        x_1行のデータを作成_sub()
        x_fline1 = FreeFile()
        FileOpen(x_fline1, x_pri_ファイル名, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        ' Print writes the text without a line ending, so LineInput reads back exactly this
        ' string; the closing check relies on that.
        Print(x_fline1, x_1行のデータ)
        FileClose(x_fline1)
        System.Windows.Forms.MessageBox.Show("保存しました。　　　　", "保存", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Compares the current data with the saved file's last line and asks to save only when they
    ''' differ; End terminates the program at once, and Cancel keeps the form open.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = False

        ' The line must be rebuilt first because cell clicks change only the matrix, not x_1行のデータ.
        x_1行のデータを作成_sub()
        Dim x_FILE1_temp As Integer
        x_FILE1_temp = FreeFile()
        ' Reads the saved file the same way as the loader, keeping only its last line.
        FileOpen(x_FILE1_temp, x_pri_ファイル名, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Dim x_last As String = ""
        Do Until EOF(x_FILE1_temp) = True
            x_last = LineInput(x_FILE1_temp)
        Loop
        FileClose(x_FILE1_temp)

        '変わってなければそのまま終了
        If x_1行のデータ = x_last Then
            End
        End If

        ' Yes saves then ends, No ends without saving, and Cancel sets e.Cancel to keep the window
        ' open.
        Dim x_DialogResult As DialogResult = MessageBox.Show("終了する前に、データを保存しますか？　　　　", "保存されて無いデータがあります", System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Exclamation)
        If x_DialogResult = Windows.Forms.DialogResult.Yes Then
            DataSave_Sub()
            End
        ElseIf x_DialogResult = Windows.Forms.DialogResult.No Then
            End
        ElseIf x_DialogResult = Windows.Forms.DialogResult.Cancel Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Writes x_1行のデータ as it is, truncating the data file first; callers must rebuild the line
    ''' beforehand if the matrix has changed.
    ''' </summary>
    Private Sub DataSave_Sub()

        Dim x_fline1 As Integer
        x_fline1 = FreeFile()
        FileOpen(x_fline1, x_pri_ファイル名, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        Print(x_fline1, x_1行のデータ)
        FileClose(x_fline1)
    End Sub


    ''' <summary>
    ''' Menu save: rebuilds the line and writes it, without the confirmation message of the save
    ''' button.
    ''' </summary>
    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        x_1行のデータを作成_sub()
        DataSave_Sub()
    End Sub

    ''' <summary>
    ''' After confirmation and a file choice, replaces the current data with the last line of the
    ''' chosen file and redraws around today; the data file itself is not written, so closing later
    ''' reports unsaved changes.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim x_DialogResult As DialogResult = System.Windows.Forms.MessageBox.Show("現在のデータは完全に消去されます。　　　　" & Chr(13) & Chr(10) & "データを読み込みますか？", "データの読み込み", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Error)
        If x_DialogResult = Windows.Forms.DialogResult.OK Then
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.CheckFileExists = True
            OpenFileDialog1.Filter = "テキストファイル (*.txt) |*.txt|すべてのファイル (*.*) |*.*"
            OpenFileDialog1.RestoreDirectory = True
            OpenFileDialog1.Title = "データの読み込み"
            x_DialogResult = OpenFileDialog1.ShowDialog()

            If x_DialogResult = Windows.Forms.DialogResult.OK Then

                x_pri_クリックしたセルの行 = 0
                x_pri_クリックしたセルの列 = 0

                Dim x_FILE1 As Integer = FreeFile()
                ' Pre-cleared so an empty file leaves an empty line instead of the previous data.
                x_1行のデータ = "" '空のファイルは空のデータ
                FileOpen(x_FILE1, OpenFileDialog1.FileName, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
                Do Until EOF(x_FILE1) = True
                    x_1行のデータ = LineInput(x_FILE1)
                Loop
                FileClose(x_FILE1)

                ' Same reinitialisation order and scroll-to-today steps as the form load.
                x_pri_朝一台の2次元DATAにデータを入れる_sub()
                台番号を表示_sub()
                x_基準日 = Today
                日付を表示_Sub(x_基準日)
                セルの画像_0123456XABCDEFq_gifを表示_sub()

                '今日の付近までスクロールする
                P朝一台_HScrollBar1.Value = x_pri_今日の前に表示する日数 + 1 - P朝一台_Panel_メイン.Width / x_pri_セル幅 + 7
                P朝一台_PictureBox_メイン.Location = New System.Drawing.Point(x_pri_セル幅 * x_pri_表示する日付.Length * -(P朝一台_HScrollBar1.Value / P朝一台_HScrollBar1.Maximum), P朝一台_PictureBox_メイン.Location.Y)
                P朝一台_PictureBox_日付.Location = New System.Drawing.Point(P朝一台_PictureBox_メイン.Location.X, P朝一台_PictureBox_日付.Location.Y)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports the current data as one line to a file chosen in a save dialog; the data file and
    ''' the saved state used at closing are left as they were.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.DefaultExt = "txt"
        SaveFileDialog1.Filter = "テキストファイル (*.txt) |*.txt|すべてのファイル (*.*) |*.*"
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.Title = "データの書き出し"
        Dim x_DialogResult As DialogResult = SaveFileDialog1.ShowDialog()

        If x_DialogResult = Windows.Forms.DialogResult.OK Then
            x_1行のデータを作成_sub()

            Dim x_FILE1 As Integer = FreeFile()
            FileOpen(x_FILE1, SaveFileDialog1.FileName, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
            Print(x_FILE1, x_1行のデータ)
            FileClose(x_FILE1)
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, empties the data, writes the empty line to the data file and reloads
    ''' from it, leaving one empty row and a blank grid around today.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim x_DialogResult As DialogResult = System.Windows.Forms.MessageBox.Show("現在のデータは完全に消去されます。　　　　" & Chr(13) & Chr(10) & "データをクリアしますか？", "データのクリア", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Error)
        If x_DialogResult = Windows.Forms.DialogResult.OK Then

            x_1行のデータ = ""
            ' Saving here makes the data file empty as well, so the clear cannot be undone by
            ' closing without saving.
            DataSave_Sub()
            x_pri_クリックしたセルの行 = 0
            x_pri_クリックしたセルの列 = 0

            Dim x_FILE1 As Integer = FreeFile()
            ' Reading the empty file returns no lines, so x_1行のデータ stays empty.
            FileOpen(x_FILE1, x_pri_ファイル名, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
            Do Until EOF(x_FILE1) = True
                x_1行のデータ = LineInput(x_FILE1)
            Loop
            FileClose(x_FILE1)

            x_pri_朝一台の2次元DATAにデータを入れる_sub()
            台番号を表示_sub()
            x_基準日 = Today
            日付を表示_Sub(x_基準日)
            セルの画像_0123456XABCDEFq_gifを表示_sub()

            '今日の付近までスクロールする
            P朝一台_HScrollBar1.Value = x_pri_今日の前に表示する日数 + 1 - P朝一台_Panel_メイン.Width / x_pri_セル幅 + 7
            P朝一台_PictureBox_メイン.Location = New System.Drawing.Point(x_pri_セル幅 * x_pri_表示する日付.Length * -(P朝一台_HScrollBar1.Value / P朝一台_HScrollBar1.Maximum), P朝一台_PictureBox_メイン.Location.Y)
            P朝一台_PictureBox_日付.Location = New System.Drawing.Point(P朝一台_PictureBox_メイン.Location.X, P朝一台_PictureBox_日付.Location.Y)
        End If
    End Sub

    ''' <summary>
    ''' Closing the form runs the Closing handler, which may ask to save.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Me.Close()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        'バージョン・登録情報(&A)
        Dim AboutBox1 As New AboutBox1
        AboutBox1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Lets the user pick a key file, checks it with func_key_check, and on success copies its text
    ''' to user.ini and switches the UI to the registered state, which removes the three-row limit.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.Filter = "シリアルキー ( p_data_pro_key.bin ) |p_data_pro_key.bin"
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "シリアルキー登録"
        Dim x_DialogResult As DialogResult = OpenFileDialog1.ShowDialog()

        If x_DialogResult = Windows.Forms.DialogResult.OK Then

            Dim strson As String
            ' The whole file is read with the system default encoding and passed to the check
            ' unchanged.
            Dim objFile As System.IO.StreamReader = New System.IO.StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.Default)
            strson = objFile.ReadToEnd
            objFile.Close()

            x_pub_mail = func_key_check(strson)

            If x_pub_mail <> "" Then
                'user.iniへ書き込み
                Dim writer As System.IO.StreamWriter
                ' The same text goes to user.ini, a relative path, so the next start reads it from
                ' the current directory.
                writer = New System.IO.StreamWriter("user.ini")
                writer.Write(strson)
                writer.Close()

                Panel6.Visible = False
                PictureBox6.Visible = True
                System.Windows.Forms.MessageBox.Show("シリアルキーを登録しました。　　　", "登録完了", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
            Else
                System.Windows.Forms.MessageBox.Show("シリアルキー登録は失敗しました。　　　", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Takes the text before the first space as the token, builds a string by concatenating the
    ''' lowercase hex MD5 of each character of the token (32 hex characters per character, so 96 for
    ''' a 3-character token), and returns the token when the whole input contains that string, or an
    ''' empty string otherwise.
    ''' </summary>
    Public Function func_key_check(ByVal x_key_str As String) As String
        Dim i As Integer
        Dim strson As String = x_key_str

        ' Split on " " puts everything before the first space into s(0); input with no space gives
        ' the whole text as the single element.
        Dim s As String() = strson.Split(" ")
        Dim mail As String

        strson = s(0)
        i = 0
        Dim md5 As System.Security.Cryptography.MD5CryptoServiceProvider = New System.Security.Cryptography.MD5CryptoServiceProvider()
        Dim MastMail() As Byte
        Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder
        mail = ""
        Do While i < strson.Length
            ' Each character is hashed on its own; ASCII encoding turns any non-ASCII character
            ' into "?", so such characters all hash alike.
            MastMail = md5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(strson.Substring(i, 1)))
            For Each Dmail As Byte In MastMail
                sb.Append(Dmail.ToString("x2"))
            Next
            ' The StringBuilder is cleared after each character so every hash adds exactly 32 hex
            ' characters.
            mail += sb.ToString()
            sb.Remove(0, sb.Length)
            i = i + 1
        Loop

        ' The search covers the whole input, token included, so the hex string may appear anywhere
        ' in the key text.
        If x_key_str.Contains(mail) Then
            Return strson
        Else
            Return ""
        End If

    End Function
End Class
