' Draws a hexagon-head bolt drawing on an A4-sized bitmap, using values typed into the form and
' rows from Shift-JIS CSV tables in the program folder, then saves the image and opens it.
' Button1_Click checks two inputs and draws the sheet frame and title block. It then scans the
' bolt table and, for each row whose first column equals the nominal entry, draws a side view, an
' end view, dimension lines and texts. It calls readmaterial, arcangles, readthreadlength and
' readlengthmargin; each reopens its own table and rereads the text boxes, and arcangles also
' reads the field pixs, which the click sets first. Other handlers move focus with Enter and show
' menu messages or the readme.
Imports System.Math
Imports System.Text

Public Class Form1

#Region "csvファイル"

    ''' <summary>
    ''' Each name is joined to Application.StartupPath with a backslash, so the tables and the
    ''' output picture sit beside the executable. Every table is read as Shift-JIS and split on
    ''' every comma, and all double quotes are removed from each field that is used.
    ''' </summary>
    Private Const PICTURE_FILE As String = "hexagonholt.bmp"
    Private Const HEXAGON_BOLT As String = "Hexagon unc1.csv"
    Private Const THREAD_LENGTH As String = "temp unc 2.csv"
    Private Const LEN_MARGIN As String = "len margin.csv"
    Private Const MATERIAL_FILE As String = "material.csv"
    Private Const SCREW_MARGIN As String = "screw margin.csv"

#End Region

#Region "測定パラメータ"

    ''' <summary>
    ''' Scale for the frame, the title block and the view origins. It is fixed at 4, and bitmapsize
    ''' is also 4, so each sheet millimetre is 4 bitmap pixels.
    ''' </summary>
    Private selpix As Decimal = 4 '1ミリにかかるピクセル数(図枠用）
    ''' <summary>
    ''' Set from TextBox8 on each click and read again inside arcangles, so arcangles gives matching
    ''' angles only when it runs after this assignment. Every part size in both views is multiplied
    ''' by it.
    ''' </summary>
    Private pixs As Decimal '1ミリにかかるピクセル数(図形用）
    ''' <summary>
    ''' Offsets for extension lines, dimension lines and labels are multiplied by this fixed value,
    ''' not by pixs, so those gaps keep their pixel size when the figure scale changes.
    ''' </summary>
    Private sizpix As Decimal = 4
    Private bitmapsize As Integer = 4
    ''' <summary>
    ''' xorigin and hxorigin are sheet millimetres, taken from TextBox7 and TextBox6 on each click.
    ''' </summary>
    Private xorigin As Decimal 'ネジ側表示頭部端面の位置
    ''' <summary>
    ''' With selpix 4, this puts the axis of both views at pixel row 480.
    ''' </summary>
    Private yorigin As Decimal = 120 '最上段からの高さ
    Private hxorigin As Decimal '六角端面図の中心位置

#End Region

#Region "フォームイベント"

    ''' <summary>
    ''' KeyPreview lets Form1_KeyPress see each key before the focused control does, which the Enter
    ''' handling below depends on.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '全てのオブジェクトをエンターキーで違うオブジェクトに移動できるようにする
        Me.KeyPreview = True
        '初期設定
        TextBox4.Enabled = False
        TextBox5.Enabled = False
    End Sub

    ''' <summary>
    ''' SelectNextControl moves forward in tab order, skips controls that are not tab stops,
    ''' includes nested controls and wraps from the last control to the first.
    ''' </summary>
    Private Sub Form1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = ControlChars.Cr Then 'CrはEnterキー
            'フォームのSelectNextControlメソッドを呼び出す
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ' Marking the key handled keeps the Enter character from also reaching the focused
            ' control.
            e.Handled = True
        End If
    End Sub

#End Region

#Region "確定ボタン"

    ''' <summary>
    ''' Only the nominal and length boxes are checked for text. Every other number comes from an
    ''' implicit text conversion. A bad conversion, a missing file or a short CSV row throws into
    ''' the Catch, which shows the message, so savepic and openpic are skipped.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An entry of spaces passes this check and fails later, in a conversion or a table match.
        If TextBox1.Text = "" Then
            MsgBox("呼び径を入力してください。")
            Exit Sub
        ElseIf TextBox2.Text = "" Then
            MsgBox("Lの長さを入力してください。")
            Exit Sub
        End If
        ' fass is declared outside Try so that Finally can close it. It stays Nothing when the
        ' failure happens before the bolt table is opened.
        Dim fass As IO.StreamReader = Nothing
        Try
            Dim d1 As String
            Dim len As String
            Dim lent As Decimal
            Dim lenstr As String = Nothing

            '***呼び径の値チェック***
            d1 = UCase(TextBox1.Text)

            '****ボルトの長さを表示するためのもの****
            len = TextBox2.Text
            ' Implicit Decimal conversion. Text that is not a number throws here.
            lent = len
            ' Pads by text length to three characters for the part number: "8" gives "008", "25"
            ' gives "025" and "120" stays "120". "5.5" is already three characters, so it is
            ' printed unpadded.
            If len.Length = 1 Then
                lenstr = "00" & CDbl(len)
            ElseIf len.Length = 2 Then
                lenstr = "0" & CDbl(len)
            Else
                lenstr = CStr(CDbl(len))
            End If

            '六角端面図の中心位置
            hxorigin = TextBox6.Text
            'ネジ側表示頭部端面の位置
            xorigin = TextBox7.Text

            '1ミリに対するピクセル数
            pixs = TextBox8.Text
            ' The side view origin and the end view centre xuqw both use selpix, the sheet's
            ' fixed 4 px per mm, so changing pixs moves neither view.
            Dim xus As Decimal = xorigin * selpix 'ネジ側表示の基準位置(横)
            ' These are pixel coordinates. With TextBox7 = 30, the head end face is at x = 120 and
            ' the axis at y = 480.
            Dim yus As Decimal = yorigin * selpix '基準位置(縦)
            Dim xuqw As Decimal = hxorigin * selpix '六角端面図の中心位置(横)
            '*****************************************************
            PictureBox1.Image = New Bitmap(210 * bitmapsize, 297 * bitmapsize)
            Dim grap As Graphics = Graphics.FromImage(PictureBox1.Image)

            ' Despite its name, whitepen draws black. It draws every thin line and later gets
            ' arrow caps. blackbpen (width 3) draws only the outer frame and two heavy title-block
            ' lines.
            Dim whitepen As New Pen(Color.Black, 2)
            Dim blackbpen As New Pen(Color.Black, 3)

            '****外枠の作成********
            grap.DrawRectangle(blackbpen, 12 * selpix, 12 * selpix, 186 * selpix, 273 * selpix)
            ' The rectangle spans 12 to 198 mm across and 12 to 285 mm down. This line at 243 mm
            ' is the top edge of the title block.
            grap.DrawLine(blackbpen, 12 * selpix, 243 * selpix, 198 * selpix, 243 * selpix)

            '****表の枠の作成*******
            grap.DrawLine(whitepen, 68 * selpix, 254 * selpix, 198 * selpix, 254 * selpix)
            ' Right-hand rules start at 68 mm. The left tolerance table has rules every 6 mm from
            ' 249 to 279 mm. The vertical rules at 54, 68, 126 and 162 mm split the columns.
            grap.DrawLine(whitepen, 68 * selpix, 265 * selpix, 198 * selpix, 265 * selpix)
            grap.DrawLine(whitepen, 68 * selpix, 275 * selpix, 198 * selpix, 275 * selpix)
            grap.DrawLine(whitepen, 12 * selpix, 249 * selpix, 68 * selpix, 249 * selpix)
            grap.DrawLine(whitepen, 12 * selpix, 255 * selpix, 68 * selpix, 255 * selpix)
            grap.DrawLine(whitepen, 12 * selpix, 261 * selpix, 68 * selpix, 261 * selpix)
            grap.DrawLine(whitepen, 12 * selpix, 267 * selpix, 68 * selpix, 267 * selpix)
            grap.DrawLine(whitepen, 12 * selpix, 273 * selpix, 68 * selpix, 273 * selpix)
            grap.DrawLine(whitepen, 12 * selpix, 279 * selpix, 68 * selpix, 279 * selpix)
            grap.DrawLine(whitepen, 162 * selpix, 243 * selpix, 162 * selpix, 265 * selpix)
            grap.DrawLine(whitepen, 126 * selpix, 243 * selpix, 126 * selpix, 285 * selpix)
            grap.DrawLine(blackbpen, 68 * selpix, 243 * selpix, 68 * selpix, 285 * selpix)
            grap.DrawLine(whitepen, 54 * selpix, 243 * selpix, 54 * selpix, 285 * selpix)
            Dim font_s As Font = New Font("ＭＳ 明朝", 50, FontStyle.Regular)
            '***▽表示************
            grap.DrawString("▽", font_s, Brushes.Black, 160 * selpix, 25 * selpix)
            '*****************
            '表の文字列作成
            Dim font_b As Font = New Font("ＭＳ Ｐゴシック", 16, FontStyle.Bold)
            Dim font_fb As Font = New Font("ＭＳ Ｐゴシック", 20, FontStyle.Bold)
            Dim font_mb As Font = New Font("ＭＳ Ｐゴシック", 12, FontStyle.Bold)
            Dim font_msb As Font = New Font("ＭＳ Ｐゴシック", 9, FontStyle.Bold)
            ' The size ranges and their tolerances are fixed text. Rows are 6 mm apart so each
            ' text sits between the rules drawn above.
            grap.DrawString("寸法区分", font_mb, Brushes.Black, 23 * selpix, 244 * selpix)
            grap.DrawString("   　0.5以上　  　 6以下", font_mb, Brushes.Black, 11.5 * selpix, 250 * selpix)
            grap.DrawString("     6を超え    　30以下", font_mb, Brushes.Black, 11.5 * selpix, 256 * selpix)
            grap.DrawString("   30を超え     120以下", font_mb, Brushes.Black, 11.5 * selpix, 262 * selpix)
            grap.DrawString(" 120を超え　   315以下", font_mb, Brushes.Black, 11.5 * selpix, 268 * selpix)
            grap.DrawString(" 315を超え　 1000以下", font_mb, Brushes.Black, 11.5 * selpix, 274 * selpix)
            grap.DrawString("1000を超え   2000以下", font_mb, Brushes.Black, 11.5 * selpix, 280 * selpix)

            grap.DrawString("許容差", font_mb, Brushes.Black, 54 * selpix, 244 * selpix)
            grap.DrawString("±0.1", font_mb, Brushes.Black, 55 * selpix, 250 * selpix)
            grap.DrawString("±0.2", font_mb, Brushes.Black, 55 * selpix, 256 * selpix)
            grap.DrawString("±0.3", font_mb, Brushes.Black, 55 * selpix, 262 * selpix)
            grap.DrawString("±0.5", font_mb, Brushes.Black, 55 * selpix, 268 * selpix)
            grap.DrawString("±0.8", font_mb, Brushes.Black, 55 * selpix, 274 * selpix)
            grap.DrawString("±1.2", font_mb, Brushes.Black, 55 * selpix, 280 * selpix)

            ' Labels of the middle and right cells. Their values are written after the material
            ' lookup below.
            grap.DrawString("材質", font_mb, Brushes.Black, 69 * selpix, 244 * selpix)
            grap.DrawString("熱処理　硬度", font_mb, Brushes.Black, 69 * selpix, 255 * selpix)
            grap.DrawString("表面処理", font_mb, Brushes.Black, 69 * selpix, 265 * selpix)

            grap.DrawString("図法", font_mb, Brushes.Black, 127 * selpix, 244 * selpix)
            grap.DrawString("承認", font_mb, Brushes.Black, 127 * selpix, 255 * selpix)
            grap.DrawString("図番", font_mb, Brushes.Black, 127 * selpix, 265 * selpix)
            grap.DrawString("品名", font_mb, Brushes.Black, 127 * selpix, 275 * selpix)

            grap.DrawString("尺度", font_mb, Brushes.Black, 162 * selpix, 244 * selpix)
            grap.DrawString("製図", font_mb, Brushes.Black, 162 * selpix, 255 * selpix)

            grap.DrawString("サンプル工業株式会社", font_b, Brushes.Black, 69 * selpix, 278 * selpix)

            '材質の文字列
            Dim hinml As String = UCase(TextBox3.Text)
            ' readmaterial reads TextBox3 again itself, so hinml here only feeds the part number.
            Dim ss As Tuple(Of String, String)
            ss = readmaterial()

            ' The printed scale is pixs relative to the fixed 4 px per mm. TextBox8 = 8 prints
            ' "2/1", and TextBox8 = 2 prints "0.5/1".
            Dim hfract As Decimal = pixs / selpix
            grap.DrawString("三角法", font_fb, Brushes.Black, 135 * selpix, 246 * selpix)
            grap.DrawString("六角ボルト", font_fb, Brushes.Black, 135 * selpix, 277 * selpix)
            ' Joins "HH", the nominal, "X", the padded length and the material code, all
            ' uppercased. For example, "m10", "25" and "x1" give "HHM10X025X1".
            grap.DrawString("HH" & d1 & "X" & lenstr & hinml, font_fb, Brushes.Black, 135 * selpix, 267 * selpix)
            grap.DrawString(hfract & "/1", font_fb, Brushes.Black, 175 * selpix, 246 * selpix)
            ' Item1 goes into the material cell in the large font, and Item2 goes into the
            ' heat-treatment cell.
            grap.DrawString(ss.Item1, font_fb, Brushes.Black, 80 * selpix, 246 * selpix)
            grap.DrawString(ss.Item2, font_mb, Brushes.Black, 69 * selpix, 260 * selpix)

            '*********
            '六角ボルトのデータベースの読み取り
            fass = New IO.StreamReader(Application.StartupPath & "\" & HEXAGON_BOLT, System.Text.Encoding.GetEncoding("shift-jis"))
            Dim OBS As String
            Dim hd1 As String
            Dim hd2 As String
            Dim hd3 As String
            Dim hd4 As String
            Dim hd5 As String
            Dim hd6 As String
            Dim hd7 As String
            Dim hd8 As String
            Dim hd9 As String
            Dim hd10 As String
            Dim hd11 As String
            Dim hd12 As String
            Dim C1 As String
            Dim threadname As String
            ' nss (0.577) sets the chamfer width of the head and the flat width fw from the
            ' across-corners column. arcangles uses the same factor, so both must match.
            Dim nss As Decimal = 0.577D

            '六角ボルトデータベース読み込み
            OBS = fass.ReadLine()
            ' The whole table is read with no early exit. Every row whose first column equals the
            ' nominal is drawn, each on top of the previous one.
            Do While Not IsNothing(OBS)
                ' Column 14 is read, so each row needs at least 15 fields; a shorter row throws
                ' into the Catch. Column 13 is not used.
                Dim hp() As String = OBS.Split(","c)
                hd1 = hp(0)
                threadname = hp(1)
                hd2 = hp(2)
                hd3 = hp(3)
                hd4 = hp(4)
                hd5 = hp(5)
                hd6 = hp(6)
                hd7 = hp(7)
                hd8 = hp(8)
                hd9 = hp(9)
                hd10 = hp(10)
                hd11 = hp(11)
                hd12 = hp(12)
                C1 = hp(14)

                ' Replace removes every quote in the field, not only the enclosing pair.
                hd1 = hd1.Replace("""", "")
                threadname = threadname.Replace("""", "")
                hd2 = hd2.Replace("""", "")
                hd3 = hd3.Replace("""", "")
                hd4 = hd4.Replace("""", "")
                hd5 = hd5.Replace("""", "")
                hd6 = hd6.Replace("""", "")
                hd7 = hd7.Replace("""", "")
                hd8 = hd8.Replace("""", "")
                hd9 = hd9.Replace("""", "")
                hd10 = hd10.Replace("""", "")
                hd11 = hd11.Replace("""", "")
                hd12 = hd12.Replace("""", "")
                C1 = C1.Replace("""", "")

                '六角ボルトの図面作成
                If d1 = hd1 Then

                    'hd2のピクセル数
                    Dim ds As Decimal = CDec(hd2) * pixs
                    '面取り値(C1)のピクセル数
                    Dim vl As Decimal = CDec(C1) * pixs
                    '頭部厚み(hd5)のピクセル数
                    Dim bf As Decimal = hd5 * pixs
                    'hd7のピクセル数
                    Dim vlh As Decimal = CDec(hd7) * pixs
                    'hd10のピクセル数
                    Dim cpw As Decimal = CDec(hd10) * pixs
                    'hd11のピクセル数
                    Dim ans As Decimal = CDec(hd11) * pixs
                    '面取り値
                    Dim C As Decimal = CDec(C1)

                    '頭部の作成
                    grap.DrawLine(whitepen, xus + bf, yus - cpw / 2, xus + bf, yus + cpw / 2)
                    grap.DrawLine(whitepen, xus, yus - ans / 2, xus, yus + ans / 2)
                    ' The chamfer runs along the axis for the radial step times nss. With cpw 80
                    ' and ans 68, the step is 6, so c1asn is xus + 3.462.
                    Dim c1asn As Decimal = xus + (cpw / 2 - ans / 2) * nss
                    grap.DrawLine(whitepen, xus, yus - ans / 2, c1asn, yus - cpw / 2)
                    grap.DrawLine(whitepen, xus, yus + ans / 2, c1asn, yus + cpw / 2)
                    grap.DrawLine(whitepen, c1asn, yus - cpw / 2, xus + bf, yus - cpw / 2)
                    grap.DrawLine(whitepen, c1asn, yus + cpw / 2, xus + bf, yus + cpw / 2)

                    ' fw is the height of the flat lines between the chamfer and the head face. It
                    ' also sets the side points of the hexagon in the end view.
                    Dim fw As Decimal = vlh * nss
                    grap.DrawLine(whitepen, c1asn, yus - fw / 2, xus + bf, yus - fw / 2)
                    grap.DrawLine(whitepen, c1asn, yus + fw / 2, xus + bf, yus + fw / 2)

                    '頭部の円弧の計算
                    Dim tp As Decimal = (cpw / 2 - ans / 2) * nss
                    ' tp1as is the radius of a circle through a chord tp1 long with sagitta tp,
                    ' using R = c²/(8h) + h/2. For example, cpw 80, ans 68 and vlh 72 (pixs 4)
                    ' give fw 41.54, tp 3.46, tp1 26.46 and a radius of about 27.0.
                    Dim tp1 As Decimal = (ans / 2 - fw / 2) * 2
                    Dim tp1as As Decimal = tp1 * tp1 / 8 / tp + tp / 2

                    '円弧の作成（上下)
                    Dim angss As Tuple(Of Decimal, Decimal)
                    ' arcangles rereads this same row and takes its values from columns 7, 10 and 11,
                    ' the same columns as hd7, hd10 and hd11 here. They must stay in step, or the
                    ' arc angles will not fit these radii.
                    angss = arcangles()
                    ' Each bounding box starts at xus, so the circle's leftmost point lies on the
                    ' end face. The upper arc runs from angle 180 − asr to 180, and the lower one
                    ' from 180 to 180 + asr. Because R·sin(asr) = ans/2 − fw/2 and R − R·cos(asr)
                    ' = tp, each arc meets its flat line at (c1asn, ±fw/2).
                    grap.DrawArc(whitepen, xus, yus - ans / 2 - tp1as, tp1as * 2, tp1as * 2, 180 - angss.Item1, angss.Item1)
                    grap.DrawArc(whitepen, xus, yus + ans / 2 - tp1as, tp1as * 2, tp1as * 2, 180, angss.Item1)

                    '円弧の作成（中央)
                    Dim tp2as As Decimal = fw * fw / 8 / tp + tp / 2
                    ' Same construction about the axis. The radius comes from chord fw; with the
                    ' numbers above it is about 64.0. The arc sweeps 2·asr2 symmetrically about
                    ' 180°, joining both flat lines at ±fw/2.
                    grap.DrawArc(whitepen, xus, yus - tp2as, tp2as * 2, tp2as * 2, 180 - angss.Item2, angss.Item2 * 2)
                    '円弧作成終わり

                    '軸部の長さ（100ミリまで）
                    Dim rurln As Decimal = lent * pixs
                    ' The shank is drawn at most 100 mm long. For example, length 150 with pixs 4
                    ' draws 400 pixels instead of 600, and break lines are added below.
                    If lent > 100 Then
                        rurln = 100 * pixs
                    End If

                    '軸部の外形
                    grap.DrawLine(whitepen, xus + bf, yus - ds / 2, xus + bf + rurln - vl, yus - ds / 2)
                    grap.DrawLine(whitepen, xus + bf, yus + ds / 2, xus + bf + rurln - vl, yus + ds / 2)
                    grap.DrawLine(whitepen, xus + bf + rurln, yus - ds / 2 + vl, xus + bf + rurln, yus + ds / 2 - vl)
                    grap.DrawLine(whitepen, xus + bf + rurln - vl, yus - ds / 2, xus + bf + rurln, yus - ds / 2 + vl)
                    grap.DrawLine(whitepen, xus + bf + rurln - vl, yus + ds / 2, xus + bf + rurln, yus + ds / 2 - vl)
                    grap.DrawLine(whitepen, xus + bf + rurln - vl, yus - ds / 2, xus + bf + rurln - vl, yus + ds / 2)

                    'ねじ長さの読み込み
                    Dim hdsh As Tuple(Of String, String, String)
                    ' Item1 is the thread length in millimetres. The text boxes are read again
                    ' inside the function.
                    hdsh = readthreadlength()

                    Dim hit As Decimal = CDec(hdsh.Item1)
                    Dim hit2 As Decimal = hit * pixs

                    ' r11 is half the chamfer size. It spaces the break lines and offsets the
                    ' shank-diameter line from the middle of the unthreaded part.
                    Dim r11 As Decimal = vl * 0.5

                    '省略線
                    If lent > 100 Then
                        ' Two parallel slanted lines sit midway along the unthreaded part, (rurln
                        ' − hit2)/2 from the head face.
                        grap.DrawLine(whitepen, xus + bf + (rurln - hit2) / 2 - r11, yus - ds / 2, xus + bf + (rurln - hit2) / 2 - 3 * r11, yus + ds / 2)
                        grap.DrawLine(whitepen, xus + bf + (rurln - hit2) / 2 - 2 * r11, yus - ds / 2, xus + bf + (rurln - hit2) / 2 - 4 * r11, yus + ds / 2)
                    End If
                    '全ネジの場合
                    If lent < hit + 3 * C Then
                        ' Full thread when length < thread length + 3C. For example, thread 30 and
                        ' C 1 set a threshold of 33, so length 30 makes the thread run to the head
                        ' face. At exactly 33, neither this case nor the later "lent >" branches
                        ' apply.
                        hit2 = rurln
                    End If

                    'ねじ部の作成
                    grap.DrawLine(whitepen, xus + bf + rurln, yus - ds / 2 + vl, xus + bf + rurln - hit2 + vl, yus - ds / 2 + vl)
                    grap.DrawLine(whitepen, xus + bf + rurln, yus + ds / 2 - vl, xus + bf + rurln - hit2 + vl, yus + ds / 2 - vl)
                    grap.DrawLine(whitepen, xus + bf + rurln - hit2 + vl, yus - ds / 2 + vl, xus + bf + rurln - hit2, yus - ds / 2)
                    grap.DrawLine(whitepen, xus + bf + rurln - hit2 + vl, yus + ds / 2 - vl, xus + bf + rurln - hit2, yus + ds / 2)
                    grap.DrawLine(whitepen, xus + bf + rurln - hit2 + vl, yus - ds / 2 + vl, xus + bf + rurln - hit2 + vl, yus + ds / 2 - vl)

                    '六角端面図の円の作成
                    grap.DrawEllipse(whitepen, xuqw - ans / 2, yus - ans / 2, ans, ans)

                    '六角端面図の六角形
                    Dim myPoints(6) As Point
                    ' The seven points close the outline, the last repeating the first. Point
                    ' takes integers, so the coordinates are rounded to whole pixels. Top and
                    ' bottom corners lie at ±cpw/2 on the centre line, and the side edges lie at
                    ' ±vlh/2.
                    myPoints(0) = New Point(xuqw, yus - cpw / 2)
                    myPoints(1) = New Point(xuqw + vlh / 2, yus - fw / 2)
                    myPoints(2) = New Point(xuqw + vlh / 2, yus + fw / 2)
                    myPoints(3) = New Point(xuqw, yus + cpw / 2)
                    myPoints(4) = New Point(xuqw - vlh / 2, yus + fw / 2)
                    myPoints(5) = New Point(xuqw - vlh / 2, yus - fw / 2)
                    myPoints(6) = New Point(xuqw, yus - cpw / 2)

                    grap.DrawPolygon(whitepen, myPoints)

                    '寸法補助線の作成
                    grap.DrawLine(whitepen, xus + bf + rurln, yus - ds / 2 + vl, xus + bf + rurln, yus - ans / 2 - 44 * sizpix)
                    ' Extension lines rise from the free end, the end face and the head face to
                    ' fixed heights. These heights are in sizpix above the head, so they do not
                    ' scale with pixs.
                    grap.DrawLine(whitepen, xus, yus - ans / 2, xus, yus - ans / 2 - 44 * sizpix)
                    grap.DrawLine(whitepen, xus + bf, yus - cpw / 2, xus + bf, yus - cpw / 2 - 31 * sizpix)

                    If lent > hit + 3 * C Then
                        ' The thread-start extension line is drawn only when the bolt is not full
                        ' thread.
                        grap.DrawLine(whitepen, xus + bf + rurln - hit2 + vl, yus - ds / 2, xus + bf + rurln - hit2 + vl, yus - ds / 2 - 24 * sizpix)
                    End If
                    ' Short horizontal lines to the left of the end face carry the head-diameter
                    ' dimension drawn at xus − 8·sizpix.
                    grap.DrawLine(whitepen, xus, yus - ans / 2, xus - 10 * sizpix, yus - ans / 2)
                    grap.DrawLine(whitepen, xus, yus + ans / 2, xus - 10 * sizpix, yus + ans / 2)

                    '30°の補助線
                    Dim khen As Decimal = Tan(PI * 30 / 180)
                    ' khen is tan 30°. The second line is therefore 30° from the vertical one over
                    ' a height of 15·sizpix.
                    grap.DrawLine(whitepen, xus, yus + ans / 2, xus, yus + ans / 2 + 15 * sizpix)
                    grap.DrawLine(whitepen, xus, yus + ans / 2, xus + khen * (15 * sizpix), yus + ans / 2 + 15 * sizpix)

                    '六角端面図の寸法補助線
                    grap.DrawLine(whitepen, xuqw + vlh / 2, yus - fw / 2, xuqw + vlh / 2, yus - fw / 2 - 17 * sizpix)
                    ' Vertical lines at ±vlh/2 carry the across-flats dimension of the end view.
                    grap.DrawLine(whitepen, xuqw - vlh / 2, yus - fw / 2, xuqw - vlh / 2, yus - fw / 2 - 17 * sizpix)

                    '矢印の作成****
                    whitepen.CustomStartCap = New System.Drawing.Drawing2D.AdjustableArrowCap(3, 3)
                    whitepen.CustomEndCap = New System.Drawing.Drawing2D.AdjustableArrowCap(3, 3)

                    Dim ylth As Decimal = 10 * sizpix
                    ' The arc is centred on the lower end-face corner with radius 10·sizpix. It
                    ' runs from 60° to 90°, the angle between the two guide lines just drawn.
                    grap.DrawArc(whitepen, xus - ylth, yus + ans / 2 - ylth, ylth * 2, ylth * 2, 60, 30)
                    '********

                    '全体の長さの寸法線
                    grap.DrawLine(whitepen, xus, yus - ds / 2 - 46 * sizpix, xus + bf + rurln, yus - ds / 2 - 46 * sizpix)

                    '頭部厚みと首下長さの寸法線
                    grap.DrawLine(whitepen, xus, yus - ans / 2 - 32 * sizpix, xus + bf, yus - ans / 2 - 32 * sizpix)
                    ' The head thickness and the under-head length share one height and meet at
                    ' xus + bf. Their arrows meet at the head face.
                    grap.DrawLine(whitepen, xus + bf, yus - ans / 2 - 32 * sizpix, xus + bf + rurln, yus - ans / 2 - 32 * sizpix)
                    '頭部径の寸法線
                    grap.DrawLine(whitepen, xus - 8 * sizpix, yus - ans / 2, xus - 8 * sizpix, yus + ans / 2)

                    'ねじ長さの寸法線
                    If lent > hit + 3 * C Then
                        ' The thread length dimension spans from the thread start to the free end,
                        ' 23·sizpix above the shank.
                        grap.DrawLine(whitepen, xus + bf + rurln - hit2 + vl, yus - ds / 2 - 23 * sizpix, xus + bf + rurln, yus - ds / 2 - 23 * sizpix)
                    End If
                    If lent > hit + 3 * C Then
                        ' A line across the shank with arrows at both ends is the diameter
                        ' dimension. Its label sits on the leader shelf below.
                        grap.DrawLine(whitepen, xus + bf + (rurln - hit2) / 2 + r11, yus - ds / 2, xus + bf + (rurln - hit2) / 2 + r11, yus + ds / 2)
                    End If
                    '六角端面図の寸法線
                    grap.DrawLine(whitepen, xuqw + vlh / 2, yus - fw / 2 - 16 * sizpix, xuqw - vlh / 2, yus - fw / 2 - 16 * sizpix)

                    '引出線
                    whitepen.CustomStartCap = New System.Drawing.Drawing2D.AdjustableArrowCap(3, 3)
                    ' Leaders get an arrow only at the start. The end cap is a zero-size arrow.
                    whitepen.CustomEndCap = New System.Drawing.Drawing2D.AdjustableArrowCap(0, 0)

                    '面取りの引出線
                    Dim chx As Decimal = 10 * Cos(PI * 60 / 180) * sizpix
                    ' The chamfer leader starts at the chamfer corner and runs 10·sizpix up and to
                    ' the right, at 60° from horizontal.
                    Dim chy As Decimal = 10 * Sin(PI * 60 / 180) * sizpix
                    grap.DrawLine(whitepen, xus + bf + rurln, yus - ds / 2 + vl, xus + bf + rurln + chx, yus - ds / 2 - chy)

                    Dim ry As Decimal = 4 * sizpix
                    ' The thread-name leader starts 2·vl back from the end on the lower edge. It
                    ' runs 4·sizpix down, 30° from the vertical.
                    Dim rx As Decimal = ry * Tan(PI * 30 / 180)
                    grap.DrawLine(whitepen, xus + bf + rurln - 2 * vl, yus + ds / 2, xus + bf + rurln - 2 * vl + rx, yus + ds / 2 + ry)

                    'Rの引出線
                    Dim arwx As Decimal = 8 * Sin(PI * 30 / 180) * sizpix
                    ' The R leader starts at the head-to-shank corner and runs 8·sizpix down, 30°
                    ' from the vertical.
                    Dim arwy As Decimal = 8 * Cos(PI * 30 / 180) * sizpix
                    grap.DrawLine(whitepen, xus + bf, yus + ds / 2, xus + bf + arwx, yus + ds / 2 + arwy)

                    'ねじの呼びの引出線
                    Dim tx As Decimal = 30 * sizpix * Tan(PI * 30 / 180)
                    ' The pen is replaced only on this branch, so the horizontal shelf has no
                    ' arrowhead. After that, the new plain pen is the one disposed at the end.
                    If lent > hit + 3 * C Then
                        grap.DrawLine(whitepen, xus + bf + (rurln - hit2) / 2 + r11, yus + ds / 2, xus + bf + (rurln - hit2) / 2 + r11 + tx, yus + ds / 2 + 15 * sizpix)
                        whitepen.Dispose()
                        whitepen = New Pen(Color.Black, 2)
                        grap.DrawLine(whitepen, xus + bf + (rurln - hit2) / 2 + r11 + tx, yus + ds / 2 + 15 * sizpix, xus + bf + (rurln - hit2) / 2 + r11 + tx + 20 * sizpix, yus + ds / 2 + 15 * sizpix)
                    End If

                    '寸法値の表示
                    grap.DrawString("30°", font_mb, Brushes.Black, xus, yus + ans / 2 + 11 * sizpix)
                    ' + binds before &, so this is a numeric sum. Length 50 with head thickness
                    ' "10" prints "(60)".
                    grap.DrawString("(" & lent + hd5 & ")", font_mb, Brushes.Black, (xus + bf + rurln + xus) / 2 - 4 * sizpix, yus - ds / 2 - 50 * sizpix)
                    '頭部厚みの寸法
                    Dim mzd As Decimal = TextBox9.Text
                    ' TextBox9 moves both head-thickness texts sideways by mzd·sizpix. hd6 is set
                    ' smaller and one sizpix higher, to the right of hd5.
                    grap.DrawString(hd5, font_mb, Brushes.Black, xus + bf / 2 - 4 * sizpix + mzd * sizpix, yus - ans / 2 - 38 * sizpix)
                    grap.DrawString(hd6, font_msb, Brushes.Black, xus + bf / 2 + 4 * sizpix + mzd * sizpix, yus - ans / 2 - 39 * sizpix)
                    '首下長さの寸法
                    grap.DrawString(CStr(lent), font_mb, Brushes.Black, xus + bf + rurln / 2 - 6 * sizpix, yus - ans / 2 - 36 * sizpix)

                    '長さの許容差
                    Dim addcomp As Decimal
                    If lent < 100 Then
                        ' The tolerance text is nudged from the middle of the length dimension: −4
                        ' px for length 80 and +4 px for length 120.
                        addcomp = -1 * sizpix
                    ElseIf lent >= 100 Then
                        addcomp = 1 * sizpix
                    End If
                    ' The tolerance comes from the length table, using the same TextBox2 value.
                    Dim lenm As String = readlengthmargin()
                    grap.DrawString(lenm, font_msb, Brushes.Black, xus + bf + rurln / 2 + addcomp, yus - ans / 2 - 36 * sizpix)
                    If lent < hit + 3 * C Then
                        ' "全ネジ" is printed above the overall dimension, on the same test as the
                        ' full-thread case.
                        grap.DrawString("全ネジ", font_mb, Brushes.Black, xus + bf + rurln / 2 + 1 * sizpix, yus - ds / 2 - 60 * sizpix)
                    End If
                    '面取りの表示
                    grap.DrawString("Ｃ" & C1, font_mb, Brushes.Black, xus + bf + rurln + chx - 5 * sizpix, yus - ds / 2 - chy - 4 * sizpix)
                    'ねじ長さの表示
                    If lent > hit + 3 * C Then
                        ' hdsh.Item1 is printed near the middle of the thread dimension line.
                        grap.DrawString(hdsh.Item1, font_mb, Brushes.Black, xus + bf + rurln - hit2 / 2 - 2 * vl, yus - ds / 2 - 23 * sizpix - 4 * sizpix)
                    End If
                    Dim hdsh2 As Tuple(Of String, String, String)
                    ' This second call rereads both tables with unchanged text boxes. Item2 is
                    ' drawn 3·sizpix above Item3, to the right of the thread length.
                    hdsh2 = readthreadlength()
                    If lent > hit + 3 * C Then
                        grap.DrawString(hdsh2.Item3, font_msb, Brushes.Black, xus + bf + rurln - hit2 / 2 + 5 * sizpix, yus - ds / 2 - 23 * sizpix - 3 * sizpix)
                        grap.DrawString(hdsh2.Item2, font_msb, Brushes.Black, xus + bf + rurln - hit2 / 2 + 2 * sizpix, yus - ds / 2 - 23 * sizpix - 6 * sizpix)
                    End If

                    'R値の表示
                    grap.DrawString("R" & hd12, font_mb, Brushes.Black, xus + bf + arwx - 2 * sizpix, yus + ds / 2 + arwy)
                    ' threadname is placed at the end of the leader drawn from the chamfer region.
                    grap.DrawString(threadname, font_mb, Brushes.Black, xus + bf + rurln - 2 * vl + rx - 3 * sizpix, yus + ds / 2 + ry)

                    '六角端面図の寸法の表示
                    grap.DrawString(hd7, font_mb, Brushes.Black, xuqw - 7 * sizpix, yus - fw / 2 - 16 * sizpix - 5 * sizpix)
                    ' hd8 and hd9 are stacked in the small font to the right of the across-flats
                    ' value hd7.
                    grap.DrawString(hd8, font_msb, Brushes.Black, xuqw + 6 * sizpix, yus - fw / 2 - 16 * sizpix - 7 * sizpix)
                    grap.DrawString(hd9, font_msb, Brushes.Black, xuqw + 4 * sizpix, yus - fw / 2 - 16 * sizpix - 4 * sizpix)

                    'ねじの呼びの表示
                    If lent > hit + 3 * C Then
                        ' "Φ" with hd2 sits on the shelf. hd3 and hd4 are stacked in the small
                        ' font after it.
                        grap.DrawString("Φ" & hd2, font_mb, Brushes.Black, xus + bf + (rurln - hit2) / 2 + r11 + tx, yus + ds / 2 + 11 * sizpix)
                        grap.DrawString(hd3, font_msb, Brushes.Black, xus + bf + (rurln - hit2) / 2 + r11 + tx + 17 * sizpix, yus + ds / 2 + 9 * sizpix)
                        grap.DrawString(hd4, font_msb, Brushes.Black, xus + bf + (rurln - hit2) / 2 + r11 + tx + 15 * sizpix, yus + ds / 2 + 12 * sizpix)
                    End If

                    '頭部端面径の寸法（縦書き）
                    Dim six As Decimal = TextBox10.Text
                    ' The origin moves left of the end face by an amount TextBox10 adjusts, then
                    ' turns 270° so the text reads bottom to top. This comes last in the row
                    ' because every later draw on grap is moved and turned too.
                    grap.TranslateTransform(xus - 15 * sizpix + six * sizpix, yus + 6 * sizpix)
                    grap.RotateTransform(270)
                    grap.DrawString("Φ" & hd11, font_mb, Brushes.Black, 0, 0)
                End If

                ' Reading continues after a match, so the rest of the table is still scanned.
                OBS = fass.ReadLine()
            Loop

            'dispose
            font_b.Dispose()
            ' Fonts, pens and the Graphics object are released before the bitmap is saved.
            font_fb.Dispose()
            font_mb.Dispose()
            grap.Dispose()
            font_msb.Dispose()
            font_s.Dispose()
            whitepen.Dispose()
            blackbpen.Dispose()
            'DISPOSE END

            savepic()
            ' The file is saved first so that it exists when the shell opens it.
            openpic()
        Catch ex As Exception
            ' The exception text is shown after a fixed prompt.
            MsgBox("エラー　入力文字を確認してください。" + vbNewLine + ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Only the bolt-table reader is closed here. Each helper closes its own readers.
            If fass IsNot Nothing Then fass.Close()
        End Try

    End Sub

    'ねじ長さ読み込み関数
    Private Function readthreadlength() As Tuple(Of String, String, String)
        ' Returns the thread length for the current nominal and length, then two texts for that
        ' thread length. For example, the first table gives 30, and a margin row "25,40,a,b" gives
        ' ("30","a","b").
        Dim dnas As String = Nothing
        Dim mnz As String = Nothing
        Dim ms As String = Nothing
        Dim din As String

        'ねじ長さ読み込みdatabase
        Dim dsnd As New IO.StreamReader(Application.StartupPath & "\" & THREAD_LENGTH, System.Text.Encoding.GetEncoding("shift-jis"))

        Dim OBS As String
        Dim pns1 As String
        Dim pns1as As String
        Dim nas As String

        ' Both boxes are read again here, independently of Button1_Click.
        Dim dnld As String = UCase(TextBox1.Text)
        '****ボルトの長さ****
        Dim lentnz As Decimal = TextBox2.Text

        OBS = dsnd.ReadLine()
        Do While Not IsNothing(OBS)
            Dim pms() As String = OBS.Split(","c)
            pns1 = pms(0)
            din = pms(1)
            pns1as = pms(2)
            nas = pms(3)

            pns1 = pns1.Replace("""", "")
            din = din.Replace("""", "")
            pns1as = pns1as.Replace("""", "")
            nas = nas.Replace("""", "")

            If dnld = pns1 Then
                ' Lengths under 160 take column 1 and lengths of 160 or more take column 2. Length
                ' 159 uses column 1 and 160 uses column 2. If several rows match the nominal, the
                ' last one wins.
                If 160 > lentnz Then
                    dnas = din
                ElseIf lentnz >= 160 Then
                    dnas = pns1as
                End If
            End If
            OBS = dsnd.ReadLine()
        Loop

        dsnd.Close()

        Dim wqrf As String

        Dim dsnd2 As New IO.StreamReader(Application.StartupPath & "\" & SCREW_MARGIN, System.Text.Encoding.GetEncoding("shift-jis"))
        wqrf = dsnd2.ReadLine()
        Do While Not IsNothing(wqrf)
            Dim wq() As String = wqrf.Split(","c)
            Dim wqr As String = wq(0)
            Dim wqr1 As String = wq(1)
            Dim wqr2 As String = wq(2)
            Dim wqr3 As String = wq(3)

            wqr = wqr.Replace("""", "")
            wqr1 = wqr1.Replace("""", "")
            wqr2 = wqr2.Replace("""", "")
            wqr3 = wqr3.Replace("""", "")

            'ねじ長さの許容差
            If CDec(wqr) < CDec(dnas) Then
                ' A row matches when column 0 < thread length ≤ column 1. Thread length 25 matches
                ' "20,25" and not "25,40". The last match wins, and ms and mnz stay Nothing when
                ' nothing matches.
                If CDec(wqr1) >= CDec(dnas) Then
                    ms = wqr2
                    mnz = wqr3
                End If
            End If
            wqrf = dsnd2.ReadLine()
        Loop

        dsnd2.Close()

        ' The order is thread length, column 2 of the margin row, then column 3.
        Return Tuple.Create(dnas, ms, mnz)
    End Function

    ''' <summary>
    ''' Recomputes the same radii as Button1_Click from the matching row and returns their
    ''' half-angles in degrees. It uses the field pixs, which cancels out of the ratios. If no row
    ''' matches, both values stay 0.
    ''' </summary>
    Private Function arcangles() As Tuple(Of Decimal, Decimal) '円弧の角度を出す
        Dim asr As Decimal '上下の円弧の角度
        Dim asr2 As Decimal '中央の円弧の角度
        Dim dnld As String = UCase(TextBox1.Text)

        '六角ボルトdatabase
        Dim ass As New IO.StreamReader(Application.StartupPath & "\" & HEXAGON_BOLT, System.Text.Encoding.GetEncoding("shift-jis"))

        Dim OBS As String
        Dim ohd1 As String
        Dim nss As Decimal = 0.577D
        Dim C10 As String
        Dim C11 As String
        Dim C12 As String

        '六角ボルトデータベース読み込み
        OBS = ass.ReadLine()
        Do While Not IsNothing(OBS)
            Dim hp() As String = OBS.Split(","c)
            ohd1 = hp(0)
            Dim C9 As String = hp(7)
            C10 = hp(10)
            C11 = hp(11)
            C12 = hp(12)

            ohd1 = ohd1.Replace("""", "")
            C9 = C9.Replace("""", "")
            C10 = C10.Replace("""", "")
            C11 = C11.Replace("""", "")
            C12 = C12.Replace("""", "")

            ' The match is exact text after uppercasing. The last matching row wins.
            If dnld = ohd1 Then
                Dim oans As Decimal = CDec(C11) * pixs
                Dim ovlh As Decimal = CDec(C9) * pixs
                Dim ocpw As Decimal = CDec(C10) * pixs
                Dim ofw As Decimal = ovlh * nss
                Dim otp As Decimal = (ocpw / 2 - oans / 2) * nss
                Dim otp1 As Decimal = (oans / 2 - ofw / 2) * 2
                Dim otp1as As Decimal = otp1 * otp1 / 8 / otp + otp / 2
                ' The sine is the half-chord over the radius. With the sample numbers, 13.23 /
                ' 27.0 gives asr of about 29.3°, and 20.77 / 64.0 gives asr2 of about 18.9°.
                Dim asrsin As Decimal = (oans / 2 - ofw / 2) / otp1as

                ' Asin returns radians, and the Double result is converted to Decimal.
                asr = Asin(asrsin) * (180 / PI) '度数に変更

                Dim otp2as As Decimal = ofw * ofw / 8 / otp + otp / 2
                Dim asr2sin As Decimal = ofw / 2 / otp2as
                asr2 = Asin(asr2sin) * (180 / PI) '度数に変更
            End If

            OBS = ass.ReadLine()
        Loop

        ass.Close()

        ' DrawArc in Button1_Click uses Item1 for the two outer arcs and Item2 for the middle arc.
        Return Tuple.Create(Of Decimal, Decimal)(asr, asr2)

    End Function

    '長さ寸法の許容差読み込み関数
    Private Function readlengthmargin() As String
        ' Returns column 2 of the row where column 0 < length ≤ column 1. With rows "30,120" and
        ' "120,315", length 120 takes the first and 121 the second. The last match wins, and the
        ' result is Nothing when nothing matches.
        Dim lenmargin As String = Nothing
        Dim p1 As String
        Dim lent As Decimal = TextBox2.Text
        Dim dsnd As New IO.StreamReader(Application.StartupPath & "\" & LEN_MARGIN, System.Text.Encoding.GetEncoding("shift-jis"))
        p1 = dsnd.ReadLine()
        Do While Not IsNothing(p1)
            Dim p() As String = p1.Split(","c)
            Dim pn1 As String = p(0)
            Dim pn2 As String = p(1)
            Dim pn3 As String = p(2)

            pn1 = pn1.Replace("""", "")
            pn2 = pn2.Replace("""", "")
            pn3 = pn3.Replace("""", "")

            If CDec(pn1) < lent Then
                If CDec(pn2) >= lent Then
                    lenmargin = pn3
                End If
            End If
            p1 = dsnd.ReadLine()
        Loop

        dsnd.Close()

        Return lenmargin
    End Function

    '材質を選択し対応する必要情報を返す
    Private Function readmaterial() As Tuple(Of String, String)
        ' Looks up the uppercased material code by exact match on column 0 and returns columns 1
        ' and 2. The last match wins, and both are Nothing when nothing matches.
        Dim materialname As String = Nothing
        Dim heattreatment As String = Nothing
        Dim hinml As String = UCase(TextBox3.Text)
        Dim oshims As String

        Dim dsnd As New IO.StreamReader(Application.StartupPath & "\" & MATERIAL_FILE, System.Text.Encoding.GetEncoding("shift-jis"))
        oshims = dsnd.ReadLine()
        Do While Not IsNothing(oshims)
            Dim osim() As String = oshims.Split(","c)
            Dim osim1 As String = osim(0)
            Dim osim2 As String = osim(1)
            Dim osim3 As String = osim(2)

            osim1 = osim1.Replace("""", "")
            osim2 = osim2.Replace("""", "")
            osim3 = osim3.Replace("""", "")

            If hinml = osim1 Then
                materialname = osim2
                heattreatment = osim3
            End If
            oshims = dsnd.ReadLine()
        Loop

        dsnd.Close()

        Return Tuple.Create(materialname, heattreatment)

    End Function

#End Region

#Region "共通処理"

    ''' <summary>
    ''' Each click overwrites the same file in the program folder.
    ''' </summary>
    Private Sub savepic()
        If Me.PictureBox1.Image IsNot Nothing Then
            Me.PictureBox1.Image.Save(Application.StartupPath & "\" & PICTURE_FILE)
        End If
    End Sub

    Private Sub openpic()
        ' Process.Start opens the saved bitmap with whatever program the shell associates with it.
        Call System.Diagnostics.Process.Start(Application.StartupPath & "\" & PICTURE_FILE)
    End Sub

#End Region

#Region "メニュー"

    ''' <summary>
    ''' All three menu entries show the same message and do nothing else.
    ''' </summary>
    Private Sub ファイルFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ファイルFToolStripMenuItem.Click
        MsgBox("現在開発中" + vbNewLine + "使用できません。")
    End Sub

    Private Sub 表示VToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 表示VToolStripMenuItem.Click
        MsgBox("現在開発中" + vbNewLine + "使用できません。")
    End Sub

    Private Sub 編集EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 編集EToolStripMenuItem.Click
        MsgBox("現在開発中" + vbNewLine + "使用できません。")
    End Sub

    Private Sub バージョンToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョンToolStripMenuItem.Click
        ' Shows the assembly's product version and product name.
        MsgBox(Application.ProductVersion + vbNewLine + Application.ProductName)
    End Sub

    Private Sub 制作著作ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 制作著作ToolStripMenuItem.Click
        MsgBox("制作" & vbNewLine & "鈴木　一郎")
    End Sub

    Private Sub 説明書ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 説明書ToolStripMenuItem.Click
        ' The whole readme is read at once as Shift-JIS and then closed before the window opens.
        Dim objSR As New IO.StreamReader(Application.StartupPath & "\Readme.txt", System.Text.Encoding.GetEncoding("shift-jis"))
        Dim trn As String = objSR.ReadToEnd()
        objSR.Close()

        '説明書の表示
        Dim Form2 As New Form2
        ' As an owned form, Form2 stays above Form1 and closes with it.
        Form2.Owner = Me
        Form2.TextBox1.Text = trn '表示するテキストを指定
        Form2.Show()
        ' DeselectAll runs after Show so that the text does not open highlighted.
        Form2.TextBox1.DeselectAll() '何も選択しない
    End Sub

#End Region

End Class
