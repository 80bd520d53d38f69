Imports System.IO

''' <summary>
''' Stage editor form. A dropped binary file is decoded into tile sheets, and one stage's 64×16 map
''' bytes and 64×8 item bytes are shown in two grids. Edits change cell Tags (and, for map rows
''' 2–15, the byte buffer), and Button1 writes the whole buffer back to the same file.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Tag text held by Ctrl+C in DataGridView1 and written back by Ctrl+V. It stays Nothing until
    ''' the first copy, which VB treats as equal to "", so an early paste is ignored.
    ''' </summary>
    Private strTAG As String
    ''' <summary>
    ''' The current DataGridView1 cell, set by both grids' CellEnter handlers. -1 means no cell has
    ''' been chosen yet, which the click and key handlers check through intCOL.
    ''' </summary>
    Private intCOL As Integer = -1
    Private intROW As Integer = -1
    ''' <summary>
    ''' Three 128×128 background tile sheets decoded on drop, indexed by ptn 0–2.
    ''' </summary>
    Private back(2) As Bitmap
    ''' <summary>
    ''' Four 128×128 character sheets. Index 3 is reached only for stage 30, where ptn is raised to
    ''' 3.
    ''' </summary>
    Private mons(3) As Bitmap
    ''' <summary>
    ''' Sheet set for the current stage: 0–2 from the stage number, or 3 for stage 30's characters
    ''' only.
    ''' </summary>
    Private ptn As Integer
    ''' <summary>
    ''' Tile-composition text for each background sheet. It has one line per map byte value, and
    ''' each line holds eight tab-separated "x,y" tile coordinates.
    ''' </summary>
    Private txt(2) As String
    Private pal() As String
    ''' <summary>
    ''' Path of the dropped file; Button1_Click overwrites this same file.
    ''' </summary>
    Private strFILE As String = ""
    ''' <summary>
    ''' Whole file contents. A length of 1 (after ReDim data(0)) means no file is loaded, and the
    ''' grid builder and save then return early.
    ''' </summary>
    Private data() As Byte
    ''' <summary>
    ''' Four swatch labels whose BackColor values are the 2-bit pixel palette used by pixcol.
    ''' </summary>
    Private lblpal() As Label
    ''' <summary>
    ''' Start offset in data of each stage's 1024-byte map, indexed by ComboBox1.SelectedIndex. The
    ''' item map follows at offset + 1024.
    ''' </summary>
    Private posimg As ArrayList

    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Dim filename() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())

        ' ファイルが1つも無い場合は返る
        If filename.Length - 1 < 0 Then Return

        ' 正しく取得できていないときは返る
        If filename(0) = "" Then Return

        ' Only the first dropped file is used, and BIN_READ fills data from it.
        strFILE = filename(0)
        ReDim data(0)
        BIN_READ(strFILE, data)

        ' Scratch image holding a raw sheet before its tiles are rearranged into mons.
        Dim pic As New Bitmap(128, 128)
        Dim i As Integer
        Dim stt As Integer
        For i = 0 To 2
            back(i) = New Bitmap(128, 128)
            mons(i) = New Bitmap(128, 128)
            txt(i) = ""
            TXT_READ(PATH & "\p" & (i + 1) & ".txt", txt(i))

            '６４以降
            Dim j As Integer
            ' Sheet offsets are 8192 bytes apart. A decoded sheet is 16×16 tiles of 16 bytes, or
            ' 4096 bytes, so each set pairs a background sheet with the 4096-byte block before it.
            If i = 0 Then
                stt = 135184
            ElseIf i = 1 Then
                stt = 143376
            Else
                stt = 151568
            End If
            ' buf2img maps pixel (n*8, j*8) to offset stt + n*16 + j*256, so tiles are read 16 per
            ' row in file order.
            For j = 0 To 15
                For n As Integer = 0 To 15
                    buf2img(back(i), n * 8, j * 8, stt)
                    ' The character sheet for set i is the 4096-byte block just before its
                    ' background sheet; for i=0 it starts at 131088.
                    buf2img(pic, n * 8, j * 8, stt - (1024 * 4))
                Next
            Next

            ' Swaps the tile grid: tile (column j, row n) of pic becomes tile (column n, row j) of
            ' mons. The 8×8 pixels inside each tile keep their orientation, and SpritePos offsets
            ' refer to this rearranged layout.
            For n As Integer = 0 To 15
                For j = 0 To 15
                    For x As Integer = 0 To 7
                        For y As Integer = 0 To 7
                            mons(i).SetPixel(n * 8 + x, j * 8 + y, pic.GetPixel(j * 8 + x, n * 8 + y))
                        Next
                    Next
                Next
            Next

        Next

        ' stt still holds the last loop value 151568, so the fourth character sheet comes from the
        ' 4096 bytes after the third background sheet, at 155664.
        mons(3) = New Bitmap(128, 128)
        For j As Integer = 0 To 15
            For n As Integer = 0 To 15
                buf2img(pic, n * 8, j * 8, stt + (1024 * 4))
            Next
        Next
        For n As Integer = 0 To 15
            For j As Integer = 0 To 15
                For x As Integer = 0 To 7
                    For y As Integer = 0 To 7
                        mons(3).SetPixel(n * 8 + x, j * 8 + y, pic.GetPixel(j * 8 + x, n * 8 + y))
                    Next
                Next
            Next
        Next

        ' Rebuilds the grids and pickers for the selected stage from the new data.
        ComboBox1_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' The Copy effect is set only when the first dropped path exists, so anything else is refused
    ''' and DragDrop does not run for it.
    ''' </summary>
    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' ドラッグされているデータがファイルの時だけ受け入れる
        If Not e.Data.GetDataPresent(DataFormats.FileDrop) Then Return

        Dim filename() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())

        ' ファイルが1つも無い場合は返る
        If filename.Length - 1 < 0 Then Return

        ' 存在しない場合は返る
        If File.Exists(filename(0)) = False Then Return

        ' コピーする
        e.Effect = DragDropEffects.Copy
    End Sub


    ''' <summary>
    ''' data is shrunk to one byte before ComboBox1.SelectedIndex is set, so the
    ''' SelectedIndexChanged raised there returns at once. The swatches must exist before any drop,
    ''' since decoding reads their colours.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tmp As String = ""
        TXT_READ(PATH & "\" & "パレット.txt", tmp)
        pal = Split(tmp, vbCrLf)

        ReDim data(0)

        ' Thirty entries, matching the thirty stage numbers added to ComboBox1 below. The list is
        ' in stage order, not address order.
        posimg = New ArrayList
        posimg.Add(16)
        posimg.Add(1552)
        posimg.Add(24080)
        posimg.Add(46608)
        posimg.Add(12304)
        posimg.Add(19472)
        posimg.Add(17936)
        posimg.Add(35856)
        posimg.Add(22544)
        posimg.Add(42000)
        posimg.Add(21008)
        posimg.Add(43536)
        posimg.Add(16400)
        posimg.Add(27152)
        posimg.Add(38928)
        posimg.Add(7696)
        posimg.Add(9232)
        posimg.Add(34320)
        posimg.Add(10768)
        posimg.Add(40464)
        posimg.Add(30224)
        posimg.Add(28688)
        posimg.Add(32784)
        posimg.Add(25616)
        posimg.Add(37392)
        posimg.Add(13840)
        posimg.Add(3088)
        posimg.Add(4624)
        posimg.Add(6160)
        posimg.Add(45072)

        For i As Integer = 1 To 30
            ComboBox1.Items.Add(i)
        Next
        ComboBox1.SelectedIndex = 0

        '強制パレットの作成
        ReDim lblpal(3)
        ' The swatch index is the 2-bit pixel value, so swatch 3 colours pixels whose two plane
        ' bits are both set.
        For x As Integer = 0 To 3
            lblpal(x) = New Label
            With lblpal(x)
                .Visible = True
                .AutoSize = False
                .BorderStyle = BorderStyle.FixedSingle
                .Top = 11
                .Left = 422 + (x * 24)
                .Width = 24
                .Height = 24
                Select Case x
                    Case 0
                        .BackColor = Color.FromArgb(5, 5, 5)
                    Case 1
                        .BackColor = Color.Chocolate
                    Case 2
                        .BackColor = Color.FromArgb(192, 192, 0)
                    Case 3
                        .BackColor = Color.FromArgb(255, 255, 192)
                End Select
                ' Decoded sheets read these colours only during DragDrop, so a changed BackColor
                ' shows in the images after the next drop.
                AddHandler .Click, AddressOf lblpal_Click
            End With
            Me.Controls.Add(lblpal(x))
        Next

    End Sub
    Private Sub lblpal_Click(ByVal sender As Object, ByVal e As EventArgs)
        My.Forms.frm色選択.対象 = DirectCast(sender, Label)
        My.Forms.frm色選択.Show()
    End Sub


    ''' <summary>
    ''' The order matters: Sprite draws over cell images made by CreSTG and reads mons(ptn) after
    ''' the stage-30 adjustment.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If data.Length <= 1 Then Return
        Dim row() As String

        ' Disposal runs backwards because disposing a child removes it from Controls, which would
        ' shift indexes in a forward loop.
        For i As Integer = Me.Panel1.Controls.Count - 1 To 0 Step -1
            Me.Panel1.Controls(i).Dispose()
        Next
        For i As Integer = Me.Panel2.Controls.Count - 1 To 0 Step -1
            Me.Panel2.Controls(i).Dispose()
        Next

        ' Each stage number 1–30 appears in exactly one Case, so ptn is always set.
        Select Case ComboBox1.SelectedIndex + 1
            Case 1, 2, 5, 16, 17, 19, 26, 27, 28, 29
                ptn = 0
            Case 3, 6, 7, 9, 11, 13, 14, 21, 22, 24
                ptn = 1
            Case 4, 8, 10, 12, 15, 18, 20, 23, 25, 30
                ptn = 2
        End Select
        DataGridView1.Columns.Clear()
        DataGridView1.Rows.Clear()


        row = Split(txt(ptn), vbCrLf)


        'マップの設定
        CreSTG(row)

        'BGの設定
        CreBG(row)

        'マップBGとキャラは素材が違う
        If ComboBox1.SelectedIndex + 1 = 30 Then ptn += 1

        ' Stage 30 is in the ptn 2 group, so ptn is now 3. CreCHR and Sprite read mons(3), while
        ' the backgrounds above used back(2).
        CreCHR(row)

        'MAPからオブジェクトを取り出す
        For i As Integer = 0 To DataGridView1.Rows(0).Cells.Count - 1
            ' Each of the 64 columns may carry one sprite, drawn on the row named by row 1's Tag.
            Sprite(i)
        Next

    End Sub

    ''' <summary>
    ''' Map cells are column-major: cell (column i, row j) is data(stt + i*16 + j), so column 3 row
    ''' 5 reads stt+53. Each Tag keeps the byte as HexX text, each Value a 32×16 preview, and
    ''' DataGridView2 is filled afterwards.
    ''' </summary>
    Private Sub CreSTG(ByVal row() As String)
        Dim pic(0 To 1024) As Bitmap
        Dim stt As Integer = posimg(ComboBox1.SelectedIndex)
        Dim idx As Integer
        For i As Integer = 0 To 63
            pic(idx) = New Bitmap(32, 16)
            Dim col As New DataGridViewImageColumn
            col.Width = 32
            col.Visible = True
            col.ReadOnly = True
            col.Image = pic(idx)
            DataGridView1.Columns.Add(col)
            Dim strcol() As String = Split(row(i), vbTab)
            For j As Integer = 0 To 15
                pic(idx) = New Bitmap(32, 16)
                ' Rows are created once, while the first column is filled.
                If i = 0 Then DataGridView1.Rows.Add()
                DataGridView1.Rows(j).Cells(i).Tag = HexX(data(i * 16 + j + stt))
                Dim strdata As String = data(i * 16 + j + stt)
                ' Rows 0 and 1 hold sprite code and sprite row, so they are always black, as is a
                ' byte with no text line. VB converts the byte's text to a number here; byte 3
                ' selects row(3) and its eight tile fields.
                If strdata < row.Count And j > 1 Then
                    strdata = row(strdata)
                Else
                    strdata = ""
                End If
                If strdata = "" Then
                    DrawBlack(pic(idx), 31, 15)
                Else
                    strcol = Split(strdata, vbTab)
                    CreMap(pic(idx), back(ptn), i * 32, (j - 2) * 16, strcol)
                End If
                DataGridView1.Rows(j).Cells(i).Value = pic(idx)
                idx += 1
            Next
        Next

        'アイテムマップ
        idx = stt + 1024

        ' The item map is 512 bytes from stt + 1024, again column-major. The Step 2 / ii pair
        ' still visits columns 0–63 in order, so byte k lands in column k \ 8, row k Mod 8.
        DataGridView2.Columns.Clear()
        DataGridView2.Rows.Clear()

        For i As Integer = 0 To 63 Step 2
            For ii As Integer = 0 To 1
                Dim col As New DataGridViewTextBoxColumn
                col.Width = 28
                col.Visible = True
                DataGridView2.Columns.Add(col)
                For j As Integer = 0 To 7
                    If i = 0 And ii = 0 Then DataGridView2.Rows.Add()
                    DataGridView2.Rows(j).Cells(i + ii).Value = HexX(data(idx))
                    idx += 1
                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' Codes &amp;HC0–&amp;HE7 are tried, and only those that SpritePos places away from (0,0) get
    ''' a 16×16 crop of mons(ptn). &amp;HE7 becomes a black eraser tagged "FF". Pictures stack 10
    ''' per column at 18 px steps.
    ''' </summary>
    Private Sub CreCHR(ByVal row() As String)
        Dim picSPR(0 To 38) As Bitmap
        Dim addX, addY, idx As Integer
        Dim picobj(0 To 38) As PictureBox
        Dim lefttop As Integer
        Dim lefttops As Integer
        For i As Integer = &HC0 To &HE7
            SpritePos(HexX(i), addX, addY)
            ' D4 and E6 give (0,0) and are skipped; C0 gives (48,16), so pixels 48–63 by 16–31 are
            ' cropped.
            If addX + addY > 0 Or i = &HE7 Then
                picSPR(idx) = New Bitmap(16, 16)
                If i < &HE7 Then
                    For x As Integer = 0 To 15
                        For y As Integer = 0 To 15
                            picSPR(idx).SetPixel(x, y, mons(ptn).GetPixel(addX + x, addY + y))
                        Next
                    Next
                Else
                    DrawBlack(picSPR(idx), 15, 15)
                End If

                'キャラ画像の配置
                picobj(idx) = New PictureBox
                With picobj(idx)
                    .Image = picSPR(idx)
                    .Parent = Panel1
                    .Left = lefttop
                    .Top = lefttops
                    .Width = 16
                    .Height = 16
                    .Visible = True
                    If i < &HE7 Then
                        .Tag = HexX(i)
                    Else
                        .Tag = "FF"
                    End If
                    AddHandler .Click, AddressOf picSPR_Click
                End With
                idx += 1
                lefttops += 18
                If lefttops = 18 * 10 Then
                    lefttops = 0
                    lefttop += 18
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' One 32×16 preview is built per text line, tagged with the line index as HexX, which is the
    ''' byte value picBG_Click stores. The last line gets a black image and Tag "FE", the value
    ''' EndEdit draws as black.
    ''' </summary>
    Private Sub CreBG(ByVal row() As String)
        Dim picBGE(0 To row.Count - 1) As Bitmap
        Dim lefttop As Integer
        Dim lefttops As Integer
        Dim picobj(0 To row.Count - 1) As PictureBox
        For i As Integer = 0 To row.Count - 1
            picBGE(i) = New Bitmap(32, 16)
            If i < row.Count - 1 Then
                Dim strcol() As String = Split(row(i), vbTab)
                CreMap(picBGE(i), back(ptn), 0, 0, strcol)
            Else
                DrawBlack(picBGE(i), 31, 15)
            End If

            picobj(i) = New PictureBox
            With picobj(i)
                .Image = picBGE(i)
                .Parent = Panel2
                .Left = lefttop
                .Top = lefttops
                .Width = 32
                .Height = 16
                .Visible = True
                If i < row.Count - 1 Then
                    .Tag = HexX(i)
                Else
                    .Tag = "FE"
                End If
                AddHandler .Click, AddressOf picBG_Click
            End With
            ' A column wraps after 10 pictures; columns are 34 px apart for 32 px images.
            lefttops += 18
            If lefttops = 18 * 10 Then
                lefttops = 0
                lefttop += 32 + 2
            End If
        Next
    End Sub

    'キャラの位置は？
    Private Sub SpritePos(ByVal Val As String, ByRef addX As Integer, ByRef addY As Integer)
        ' Returns the pixel offset of a character's 16×16 image in a mons sheet, and several codes
        ' share one image. Unknown codes get (0,0), which both callers treat as "no sprite", so no
        ' character can use the sheet's top-left corner.
        Select Case UCase(Val)
            Case "C0"
                addX = 8 * 6
                addY = 16
            Case "C1"
                addX = 8 * 6
                addY = 10 * 8
            Case "C2"
                addX = 8 * 6
                addY = 4 * 8
            Case "C3"
                addX = 8 * 6
                addY = 8 * 8
            Case "C4"
                addX = 10 * 8
                addY = 14 * 8
            Case "C5"
                addX = 10 * 8
                addY = 10 * 8
            Case "C6"
                addX = 6 * 8
                addY = 12 * 8
            Case "D0", "D1", "D2"
                addX = 64
                addY = 8
            Case "D3"
                addX = 64
                addY = 12 * 8
            Case "D5"
                addX = 14 * 8
                addY = 0
            Case "D6"
                addX = 8 * 8
                addY = 0
            Case "D7"
                addX = 14 * 8
                addY = 8 * 8
            Case "D8"
                addX = 14 * 8
                addY = 0
            Case "D9"
                addX = 8 * 8
                addY = 4 * 8
            Case "DA"
                addX = 8 * 8
                addY = 8 * 8
            Case "DB", "E3"
                addX = 14 * 8
                addY = 8 * 8
            Case "DC"
                addX = 8 * 8
                addY = 0
            Case "DD"
                addX = 14 * 8
                addY = 0
            Case "DE", "E0"
                addX = 14 * 8
                addY = 4 * 8
            Case "DF"
                addX = 12 * 8
                addY = 11 * 8
            Case "E1"
                addX = 10 * 8
                addY = 8 * 8
            Case "E2"
                addX = 10 * 8
                addY = 12 * 8
            Case "E4"
                addX = 12 * 8
                addY = 0
            Case "E5"
                addX = 10 * 8
                addY = 3 * 8
            Case Else
                addX = 0
                addY = 0
        End Select
    End Sub

    'キャラの座標から、画像を取り出し貼り付ける
    Private Sub Sprite(ByVal x As Integer)
        ' Row 0's Tag holds the sprite code. The left 16 px come from mons(ptn) and the right 16
        ' px from the cell's current picture, so repeated calls give the same image.
        Dim pic As New Bitmap(32, 16), picMap As Bitmap
        Dim addX As Integer
        Dim addY As Integer
        Dim val As String = DataGridView1.Rows(0).Cells(x).Tag

        SpritePos(val, addX, addY)
        If addX + addY > 0 Then
            ' Only the low nibble counts: "F5" gives &HF5 And 15 = 5.
            Dim Row As Integer = Convert.ToInt32(DataGridView1.Rows(1).Cells(x).Tag, 16) And 15
            picMap = DataGridView1.Rows(Row).Cells(x).Value
            For xx As Integer = 0 To 31
                For y As Integer = 0 To 15
                    If xx < 16 Then
                        pic.SetPixel(xx, y, mons(ptn).GetPixel(addX + xx, addY + y))
                    Else
                        pic.SetPixel(xx, y, picMap.GetPixel(xx, y))
                    End If
                Next
            Next
            DataGridView1.Rows(Row).Cells(x).Value = pic
        End If
    End Sub

    'マップ用
    Private Sub CreMap(ByRef img As Bitmap, ByRef bmp As Bitmap, ByVal intx As Integer, ByVal inty As Integer, ByVal col() As String)
        ' Fields 0–3 form the top row of 8×8 tiles at x 0, 8, 16, 24, and fields 4–7 form the
        ' bottom row at y 8. Each field is a tile position in bmp, so "3,2" copies the block at
        ' pixels (24,16). Fewer than eight fields fail at col(x).
        Dim dat() As String
        Dim i, ii As Integer
        For x As Integer = 0 To 7
            dat = Split(col(x), ",")
            Select Case x
                Case 0, 4
                    i = 0
                Case 1, 5
                    i = 8
                Case 2, 6
                    i = 16
                Case 3, 7
                    i = 24
            End Select
            ' ii stays 8 once x passes 3, since x only increases.
            If x > 3 Then
                ii = 8
            End If
            For y As Integer = 0 To 7
                For z As Integer = 0 To 7
                    img.SetPixel(y + i, z + ii, bmp.GetPixel(dat(0) * 8 + y, dat(1) * 8 + z))
                Next
            Next
        Next
    End Sub

    'ピクセルの位置を返す
    Private Function ChkPixcel(ByVal bmp As Bitmap, ByVal bmpX As Integer, ByVal bmpY As Integer, ByVal chk As Bitmap, ByVal chkX As Integer, ByVal chkY As Integer) As Boolean
        ' Returns True only if every pixel of the two 8×8 blocks matches, and stops at the first
        ' difference.
        For x As Integer = 0 To 7
            For y As Integer = 0 To 7
                If bmp.GetPixel(bmpX + x, bmpY + y) <> chk.GetPixel(chkX + x, chkY + y) Then
                    Return False
                End If
            Next
        Next
        Return True
    End Function

    'データをビットマップに展開する
    Private Sub buf2img(ByRef bmp As Bitmap, ByVal intx As Integer, ByVal inty As Integer, ByVal stt As Integer)
        ' Decodes one 16-byte tile in two bit planes: row y's low bits are at byte y and its high
        ' bits at byte y+8. The offset adds intx*2 and inty*32, giving 16 bytes per tile across
        ' and 256 per tile row. Bit 7 is the leftmost pixel.
        Dim shift As Integer
        Dim pos(1) As Integer
        Dim bit(1) As Integer
        Dim idx As Integer = stt
        idx += (intx * 2) + (inty * (8 * 4))

        For y As Integer = 0 To 7
            pos(0) = y + idx
            pos(1) = pos(0) + 8
            bit(0) = data(pos(0))
            bit(1) = data(pos(1))
            For x As Integer = 0 To 7
                shift = 7 - x
                bmp.SetPixel(x + intx, y + inty, pixcol(bit, shift))
            Next
        Next
    End Sub


    Private Function pixcol(ByVal bit() As Integer, ByVal shift As Integer) As Color
        ' Plane bytes &H80 and &H00 with shift 7 give 1 Or 0 = 1, which selects swatch 1's colour.
        Return lblpal((((bit(0) >> shift) And 1) << 0) Or (((bit(1) >> shift) And 1) << 1)).BackColor
    End Function

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Passes the edited cell's position to EndEdit.
        EndEdit(e.ColumnIndex, e.RowIndex)
    End Sub

    ''' <summary>
    ''' Redraws one map cell from its Tag. For rows 2–15 it first stores the Tag's byte into data,
    ''' so the Tag must parse to 0–255. 254 (FE) draws black, and any other value without a text
    ''' line leaves the old picture.
    ''' </summary>
    Private Sub EndEdit(ByVal intCOL As Integer, ByVal intROW As Integer)
        Dim thumb As New Bitmap(32, 16)
        Dim temp As Integer
        Dim ptn As String
        ' The local ptn hides the field; set 3 exists only in mons, so txt and back fall back to
        ' index 2.
        If Me.ptn = 3 Then
            ptn = 2
        Else
            ptn = Me.ptn
        End If
        ' Rows 0–1 are drawn black, and Sprite then restores the sprite if the column has one
        ' there.
        If intROW <= 1 Then
            DrawBlack(thumb, 31, 15)
            DataGridView1.Rows(intROW).Cells(intCOL).Value = thumb
            Sprite(intCOL)
            Return
        End If
        Dim strtemp As String
        With DataGridView1.Rows(intROW).Cells(intCOL)
            temp = Convert.ToInt32(.Tag, 16)
            data(intCOL * 16 + intROW + posimg(ComboBox1.SelectedIndex)) = temp
            strtemp = temp
        End With

        Dim row() As String

        row = Split(txt(ptn), vbCrLf)

        If temp < row.Count Then
            strtemp = row(strtemp)
        Else
            strtemp = ""
        End If

        If strtemp <> "" Or temp = 254 Then
            If temp = 254 Then
                DrawBlack(thumb, 31, 15)
            Else
                Dim strcol() As String = Split(strtemp, vbTab)
                CreMap(thumb, back(ptn), intCOL * 32, (intROW - 2) * 16, strcol)
            End If
            DataGridView1.Rows(intROW).Cells(intCOL).Value = thumb
        End If
    End Sub

    ''' <summary>
    ''' Fills pixels 0..maxX by 0..maxY inclusive, so callers pass width−1 and height−1.
    ''' </summary>
    Private Sub DrawBlack(ByRef img As Bitmap, ByVal maxX As Integer, ByVal maxY As Integer)
        For x As Integer = 0 To maxX
            For y As Integer = 0 To maxY
                img.SetPixel(x, y, Color.Black)
            Next
        Next
    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        ' Feeds picker clicks, Ctrl+C/V and the info label.
        intROW = e.RowIndex
        intCOL = e.ColumnIndex
    End Sub

    Private Sub picBG_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Tiles go only into rows 2–15. Sprite runs afterwards to redraw a sprite that sits on
        ' this row.
        If intROW < 2 Or intCOL < 0 Then Return
        DataGridView1.Rows(intROW).Cells(intCOL).Tag = sender.Tag
        EndEdit(intCOL, intROW)
        Sprite(intCOL)
    End Sub

    Private Sub picSPR_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The "FF" Tag makes EndEdit redraw the old sprite row without the sprite. Row 1 then gets
        ' "F" plus the row as a hex digit, so row 12 gives "FC". These Tags reach data only when
        ' Button1 saves.
        If intCOL < 0 Then Return
        DataGridView1.Rows(0).Cells(intCOL).Tag = "FF"
        EndEdit(intCOL, Convert.ToInt32(DataGridView1.Rows(1).Cells(intCOL).Tag, 16) And 15)
        DataGridView1.Rows(0).Cells(intCOL).Tag = sender.Tag
        DataGridView1.Rows(1).Cells(intCOL).Tag = "F" & Hex(intROW)
        Sprite(intCOL)
    End Sub

    ''' <summary>
    ''' Rebuilds the map bytes from every DataGridView1 Tag, rows 0–1 included, and the item bytes
    ''' from DataGridView2 values. Both use the column-major order CreSTG read them in, and the
    ''' whole buffer is then written back.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If data.Length <= 1 Then Return
        'MAPを保存する
        Dim idx As Integer = posimg(ComboBox1.SelectedIndex)
        Dim idxs As Integer
        For i As Integer = 0 To 63
            For j As Integer = 0 To 15
                data(i * 16 + j + idx) = Convert.ToInt32(DataGridView1.Rows(j).Cells(i).Tag, 16)
            Next
        Next
        'ITEMマップを保存する
        idx += 1024
        For i As Integer = 0 To 63
            For j As Integer = 0 To 7
                data(idx + idxs) = Convert.ToInt32(DataGridView2.Rows(j).Cells(i).Value, 16)
                idxs += 1
            Next
        Next
        BIN_WRITE(strFILE, data)
    End Sub

    Private Sub DataGridView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.Click
        If intCOL < 0 Then Return
        ' Each item row covers two map rows, so map row 5 gives item row Fix(5/2) = 2.
        Dim ROW As Integer = Fix(intROW / 2)
        Label2.Text = DataGridView1.Rows(intROW).Cells(intCOL).Tag & " : " & DataGridView2.Rows(ROW).Cells(intCOL).Value
    End Sub

    Private Sub DataGridView2_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellEnter
        ' The previous pair is cleared, with intROW Xor 1 reaching its partner (4 ↔ 5), before
        ' rows 2r and 2r+1 of the entered item row r are selected.
        DataGridView1.Rows(intROW).Cells(intCOL).Selected = False
        DataGridView1.Rows(intROW Xor 1).Cells(intCOL).Selected = False
        DataGridView1.Rows(e.RowIndex * 2).Cells(e.ColumnIndex).Selected = True
        DataGridView1.Rows((e.RowIndex * 2) + 1).Cells(e.ColumnIndex).Selected = True
        intROW = e.RowIndex * 2
        intCOL = e.ColumnIndex
    End Sub

    Private Sub DataGridView2_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView2.CellValidating
        '上書き保存で１バイトに戻せる２桁までの１６進だけを受け付ける
        e.Cancel = Not System.Text.RegularExpressions.Regex.IsMatch(CStr(e.FormattedValue), "^[0-9A-Fa-f]{1,2}$")
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        Const KEY_CTRL As Keys = Keys.Control
        Const KEY_C As Keys = Keys.C
        Const KEY_V As Keys = Keys.V

        If intCOL < 0 Then Return
        ' Only the Tag is copied. A paste runs EndEdit and Sprite so the picture, and for rows 2+
        ' the data byte, follow it.
        If (e.Modifiers And KEY_CTRL) = KEY_CTRL Then
            If e.KeyCode = KEY_C Then
                strTAG = DataGridView1.Rows(intROW).Cells(intCOL).Tag
            ElseIf e.KeyCode = KEY_V And Not strTAG = "" Then
                DataGridView1.Rows(intROW).Cells(intCOL).Tag = strTAG
                EndEdit(intCOL, intROW)
                Sprite(intCOL)
            End If
        End If
    End Sub

End Class
