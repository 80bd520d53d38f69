Imports System.Reflection

'テスト用の ROM イメージと、フォームのイベントを起こす手段
Module TestRom
    ''' <summary>
    ''' Stage 1's map follows the 16-byte header; stage 2 starts 1536 bytes later, after 1024 map
    ''' bytes and 512 item bytes.
    ''' </summary>
    Public Const MAP1 As Integer = 16      '1面のマップ
    Public Const MAP2 As Integer = 1552    '2面のマップ

    '16 バイトのヘッダ、128 KiB の PRG、32 KiB の CHR
    Public Function MakeRom() As String
        ' Upper bound 163855 gives 16 + 131072 + 32768 bytes.
        Dim rom(163855) As Byte
        ' Fills stage 1's item block with 0 to 255 twice; it stops exactly at MAP2, so stage 2's
        ' items stay zero.
        For k As Integer = 0 To 511
            rom(MAP1 + 1024 + k) = k Mod 256
        Next
        rom(MAP1) = &HC0                   '1面 0列: スプライト C0 を 5 行目に
        rom(MAP1 + 1) = &HF5
        ' Map offset is col*16 + row, so this is column 1, row 2.
        rom(MAP1 + 16 + 2) = 1
        rom(MAP1 + 16 + 3) = &HFE
        rom(MAP1 + 16 + 15) = &H3F
        rom(MAP2) = &HC1                   '2面 0列: スプライト C1 を 3 行目に
        rom(MAP2 + 1) = &HF3
        rom(MAP2 + 4 * 16 + 6) = &H22
        rom(MAP2 + 1024 + 3 * 8 + 1) = &H7E
        ' CHR begins at 131088; each 8 KiB sheet has sprite tiles first and BG tiles 4096 bytes
        ' in, so BG n sits at 135184 + n*8192.
        For y As Integer = 0 To 7
            Tile(rom, 135184, y, &H55, &H33)    'BG 0 のタイル 0: 色 0,1,2,3 の繰り返し
            Tile(rom, 143376, y, &HFF, &HFF)    'BG 1: 色 3
            Tile(rom, 151568, y, &HFF, 0)       'BG 2: 色 1
            Tile(rom, 131088 + 98 * 16, y, &HFF, 0) 'キャラ 0 のタイル (列 2, 行 6): 色 1
            Tile(rom, 147472 + 98 * 16, y, 0, &HFF) 'キャラ 2: 色 2
            Tile(rom, 155664 + 98 * 16, y, &HFF, &HFF) 'キャラ 3: 色 3
        Next
        ' GetTempFileName creates an empty file, which is then overwritten.
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllBytes(file, rom)
        Return file
    End Function

    ''' <summary>
    ''' One pixel row of a two-plane tile: the low plane at pos + y, the high plane eight bytes
    ''' later.
    ''' </summary>
    Private Sub Tile(ByVal rom() As Byte, ByVal pos As Integer, ByVal y As Integer, ByVal bit0 As Byte, ByVal bit1 As Byte)
        rom(pos + y) = bit0
        rom(pos + y + 8) = bit1
    End Sub

    ''' <summary>
    ''' Calls the protected On... method by name through reflection, running the form's handlers
    ''' without real input.
    ''' </summary>
    Public Sub Raise(ByVal target As Object, ByVal name As String, ByVal e As EventArgs)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {e})
    End Sub

    Public Function DragArgs(ByVal data As Object) As DragEventArgs
        ' Effect starts at None so a test can read what OnDragEnter set.
        Return New DragEventArgs(New DataObject(DataFormats.FileDrop, data), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
    End Function

    '起動しただけのフォーム
    Public Function Started() As pregen.Form1
        Dim f As New pregen.Form1
        f.Show()
        Return f
    End Function

    '起動して ROM をドロップしたフォーム
    Public Function Opened(ByVal file As String) As pregen.Form1
        Dim f As pregen.Form1 = Started()
        Raise(f, "OnDragDrop", DragArgs(New String() {file}))
        Return f
    End Function

    Public Function Pick(ByVal panel As Panel, ByVal tag As String) As PictureBox
        ' Cast throws if the panel holds anything but PictureBox controls; Single needs exactly
        ' one match.
        Return panel.Controls.Cast(Of PictureBox)().Single(Function(p) CStr(p.Tag) = tag)
    End Function

    Public Function Swatches(ByVal f As Form) As Label()
        ' Swatch labels are told apart only by their 24-pixel width.
        Return f.Controls.OfType(Of Label)().Where(Function(l) l.Width = 24).OrderBy(Function(l) l.Left).ToArray()
    End Function

    ''' <summary>
    ''' Compares a w-pixel-wide, 16-pixel-high strip of a starting at ax with one of b starting at
    ''' bx.
    ''' </summary>
    Public Function Same(ByVal a As Bitmap, ByVal b As Bitmap, ByVal ax As Integer, ByVal bx As Integer, ByVal w As Integer) As Boolean
        For x As Integer = 0 To w - 1
            For y As Integer = 0 To 15
                If a.GetPixel(ax + x, y) <> b.GetPixel(bx + x, y) Then Return False
            Next
        Next
        Return True
    End Function
End Module

'ROM イメージを作り、終わると消すテスト
Public MustInherit Class RomTest
    Implements IDisposable
    ''' <summary>
    ''' xUnit builds a new instance per test, so each test gets its own ROM file, deleted by
    ''' Dispose.
    ''' </summary>
    Protected ReadOnly file As String = MakeRom()

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(file)
    End Sub

    '利用者がマップのセルをクリックしたときのように選ぶ
    Protected Function Cell(ByVal f As pregen.Form1, ByVal col As Integer, ByVal row As Integer) As DataGridViewCell
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(row).Cells(col)
        Return f.DataGridView1.CurrentCell
    End Function
End Class
