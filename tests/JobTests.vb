Imports Xunit
Imports pregen.Tests.TestRom

'利用者の作業ごとに一つ
Public Class JobTests
    Inherits RomTest

    ''' <summary>
    ''' Runs the start-up path the application framework uses: the non-public OnCreateMainForm
    ''' builds the main form, and the non-public MainForm property hands it back, so the form is
    ''' checked as launched rather than as made by New.
    ''' </summary>
    <Fact>
    Public Sub Start_OpensTheEditorWithStagesAndSwatches()
        Dim app As New pregen.My.MyApplication
        GetType(pregen.My.MyApplication).GetMethod("OnCreateMainForm", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(app, Nothing)
        Using f As pregen.Form1 = app.GetType().GetProperty("MainForm", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(app)
            f.Show()
            Assert.Equal(Enumerable.Range(1, 30), f.ComboBox1.Items.Cast(Of Integer)())
            Assert.Equal(0, f.ComboBox1.SelectedIndex)
            Assert.Equal("上書き保存", f.Button1.Text)
            ' Default palette, read left to right through Swatches, which finds the four
            ' 24-pixel-wide labels.
            Assert.Equal({Color.FromArgb(5, 5, 5), Color.Chocolate, Color.FromArgb(192, 192, 0), Color.FromArgb(255, 255, 192)}, Swatches(f).Select(Function(l) l.BackColor))
        End Using
    End Sub

    <Fact>
    Public Sub Drop_ShowsStageOneOfTheRom()
        Using f As pregen.Form1 = Opened(file)
            Assert.Equal(64, f.DataGridView1.Columns.Count)
            Assert.Equal(16, f.DataGridView1.Rows.Count)
            Assert.Equal("C0", f.DataGridView1.Rows(0).Cells(0).Tag)
            Assert.Equal("F5", f.DataGridView1.Rows(1).Cells(0).Tag)
            ' Stage 1 map bytes run column by column, 16 per column, so Rows(15).Cells(1) is MAP1
            ' + 1*16 + 15, where MakeRom put 3F.
            Assert.Equal("3F", f.DataGridView1.Rows(15).Cells(1).Tag)
            ' The item grid has 8 rows per column, so Rows(2).Cells(5) reads byte 5*8 + 2 = 42 of
            ' the item block, which MakeRom filled with k Mod 256, giving 2A.
            Assert.Equal("2A", f.DataGridView2.Rows(2).Cells(5).Value)
        End Using
    End Sub

    <Fact>
    Public Sub Stage_FillsGridsAndPalettes()
        Using f As pregen.Form1 = Opened(file)
            f.ComboBox1.SelectedIndex = 1
            Assert.Equal("C1", f.DataGridView1.Rows(0).Cells(0).Tag)
            Assert.Equal("22", f.DataGridView1.Rows(6).Cells(4).Tag)
            Assert.Equal("00", f.DataGridView1.Rows(6).Cells(5).Tag)
            Assert.Equal(8, f.DataGridView2.Rows.Count)
            Assert.Equal(64, f.DataGridView2.Columns.Count)
            ' MAP2 + 1024 + 3*8 + 1 holds 7E; the rest of stage 2's item block stays zero because
            ' the filler loop stops at MAP2.
            Assert.Equal("7E", f.DataGridView2.Rows(1).Cells(3).Value)
            Assert.Equal("00", f.DataGridView2.Rows(2).Cells(5).Value)
            Assert.Equal(65, f.Panel2.Controls.Count)
            Assert.Equal("FE", f.Panel2.Controls(64).Tag)
            Assert.Equal("FF", f.Panel1.Controls(f.Panel1.Controls.Count - 1).Tag)
            '3 行目: 左半分にスプライト C1、右半分にマップ
            Dim shown As Bitmap = f.DataGridView1.Rows(3).Cells(0).Value
            Assert.True(Same(shown, Pick(f.Panel1, "C1").Image, 0, 0, 16))
            Assert.True(Same(shown, Pick(f.Panel2, "00").Image, 16, 16, 16))
            ' The left half must differ from the bare tile, so the sprite is shown drawn over it
            ' rather than the cell keeping only the map tile.
            Assert.False(Same(shown, Pick(f.Panel2, "00").Image, 0, 0, 16))
        End Using
    End Sub

    <Fact>
    Public Sub Click_ShowsMapAndItemCode()
        Using f As pregen.Form1 = Started()
            ' Clicking before any ROM is loaded must leave the label blank instead of failing.
            Raise(f.DataGridView1, "OnClick", EventArgs.Empty)     'ドロップ前の空のマップ
            Assert.Equal("", f.Label2.Text)
        End Using
        Using f As pregen.Form1 = Opened(file)
            Cell(f, 1, 15)
            Raise(f.DataGridView1, "OnClick", EventArgs.Empty)
            ' 3F is the map byte at column 1, row 15; 0F is item byte 1*8 + 7 = 15, since map row
            ' 15 falls in item row 15 \ 2 = 7.
            Assert.Equal("3F : 0F", f.Label2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BgTile_ChangesCodeAndImage()
        Using f As pregen.Form1 = Opened(file)
            Dim c As DataGridViewCell = Cell(f, 2, 9)
            Raise(Pick(f.Panel2, "05"), "OnClick", EventArgs.Empty)
            Assert.Equal("05", c.Tag)
            ' Tile images are 32 pixels wide; the check against tile 00 makes sure the image
            ' really changed.
            Assert.True(Same(c.Value, Pick(f.Panel2, "05").Image, 0, 0, 32))
            Assert.False(Same(c.Value, Pick(f.Panel2, "00").Image, 0, 0, 32))
        End Using
    End Sub

    <Fact>
    Public Sub Sprite_MovesToTheSelectedRow()
        Using f As pregen.Form1 = Opened(file)
            Cell(f, 0, 7)
            Raise(Pick(f.Panel1, "C1"), "OnClick", EventArgs.Empty)
            Assert.Equal("C1", f.DataGridView1.Rows(0).Cells(0).Tag)
            ' The second byte follows the chosen row, F5 becoming F7; row 5 falls back to plain
            ' tile 00 while row 7 gets the sprite in its left 16 pixels.
            Assert.Equal("F7", f.DataGridView1.Rows(1).Cells(0).Tag)
            Assert.True(Same(f.DataGridView1.Rows(5).Cells(0).Value, Pick(f.Panel2, "00").Image, 0, 0, 32))
            Assert.True(Same(f.DataGridView1.Rows(7).Cells(0).Value, Pick(f.Panel1, "C1").Image, 0, 0, 16))
        End Using
    End Sub

    <Fact>
    Public Sub CtrlC_CtrlV_CopiesACell()
        Using f As pregen.Form1 = Started()
            Raise(f.DataGridView1, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.C))     'ドロップ前の空のマップ
        End Using
        Using f As pregen.Form1 = Opened(file)
            Cell(f, 1, 2)
            Raise(f.DataGridView1, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.C))
            Dim c As DataGridViewCell = Cell(f, 2, 5)
            Raise(f.DataGridView1, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.V))
            Assert.Equal("01", c.Tag)
            ' Column 1, row 2 holds 01 in the ROM; pasting at column 2, row 5 copies both the code
            ' and the picture.
            Assert.True(Same(c.Value, f.DataGridView1.Rows(2).Cells(1).Value, 0, 0, 32))
        End Using
    End Sub

    <Fact>
    Public Sub ItemCell_SelectsItsMapRowsAndTakesAHexCode()
        Using f As pregen.Form1 = Opened(file)
            Cell(f, 3, 15)
            ' Item cell row 2, column 5 covers map rows 2*2 and 2*2 + 1 in the same column, and
            ' replaces the earlier map selection at column 3, row 15.
            f.DataGridView2.CurrentCell = f.DataGridView2.Rows(2).Cells(5)
            Assert.Equal({"4,5", "5,5"}, f.DataGridView1.SelectedCells.Cast(Of DataGridViewCell)().Select(Function(c) c.RowIndex & "," & c.ColumnIndex).OrderBy(Function(s) s))
            f.DataGridView2.BeginEdit(True)
            f.DataGridView2.EditingControl.Text = "3A"
            f.DataGridView2.EndEdit()
            Assert.Equal("3A", f.DataGridView2.Rows(2).Cells(5).Value)
            f.DataGridView2.BeginEdit(True)
            f.DataGridView2.EditingControl.Text = "G0"               '１６進でない
            ' EndEdit returns False when the text is rejected, and the cell keeps its last
            ' accepted value.
            Assert.False(f.DataGridView2.EndEdit())
            Assert.Equal("3A", f.DataGridView2.Rows(2).Cells(5).Value)
        End Using
    End Sub

    <Fact>
    Public Sub Save_WritesTheEditsIntoTheRom()
        ' The file is read before the un-dropped form's save click, so that click must write
        ' nothing either.
        Dim before() As Byte = IO.File.ReadAllBytes(file)
        Using f As pregen.Form1 = Started()
            Raise(f.Button1, "OnClick", EventArgs.Empty)           'ドロップ前
        End Using
        Using f As pregen.Form1 = Opened(file)
            Cell(f, 2, 9)
            Raise(Pick(f.Panel2, "05"), "OnClick", EventArgs.Empty)
            f.DataGridView2.Rows(2).Cells(5).Value = "3A"
            Raise(f.Button1, "OnClick", EventArgs.Empty)
        End Using
        Dim after() As Byte = IO.File.ReadAllBytes(file)
        Dim changed = Enumerable.Range(0, before.Length).Where(Function(i) before(i) <> after(i))
        ' Only two bytes may change: map column 2, row 9 at MAP1 + 41, and item column 5, row 2 at
        ' MAP1 + 1024 + 42; every other byte must come back as it was.
        Assert.Equal({MAP1 + 2 * 16 + 9, MAP1 + 1024 + 5 * 8 + 2}, changed)
        Assert.Equal({5, &H3A}, changed.Select(Function(i) CInt(after(i))))
    End Sub

    <Fact>
    Public Sub Colour_OkAppliesAndCancelLeaves()
        Using f As pregen.Form1 = Opened(file)
            Dim sw() As Label = Swatches(f)
            ' Clicking swatch 1 opens a colour dialog whose lbl色00 starts at the swatch's colour;
            ' Single fails unless exactly one is open.
            Raise(sw(1), "OnClick", EventArgs.Empty)
            Dim dlg As pregen.frm色選択 = Application.OpenForms.OfType(Of pregen.frm色選択)().Single()
            Assert.Equal(Color.Chocolate.ToArgb(), dlg.lbl色00.BackColor.ToArgb())
            Raise(dlg.lbl色05, "OnClick", EventArgs.Empty)
            Assert.Equal(dlg.lbl色05.BackColor, dlg.lbl色00.BackColor)
            ' Moving hsc赤 changes only the red part of the picked colour.
            dlg.hsc赤.Value = 10
            Dim chosen As Color = Color.FromArgb(10, dlg.lbl色05.BackColor.G, dlg.lbl色05.BackColor.B)
            Assert.Equal(chosen, dlg.lbl色00.BackColor)
            Raise(dlg.btnOK, "OnClick", EventArgs.Empty)
            Assert.Equal(chosen, sw(1).BackColor)

            Raise(sw(2), "OnClick", EventArgs.Empty)
            ' Fetched again; Single also fails if the first dialog were still open beside a new
            ' one.
            dlg = Application.OpenForms.OfType(Of pregen.frm色選択)().Single()
            Raise(dlg.lbl色05, "OnClick", EventArgs.Empty)
            Raise(dlg.btnCAN, "OnClick", EventArgs.Empty)
            Assert.Equal(Color.FromArgb(192, 192, 0), sw(2).BackColor)

            '次のドロップで使われる
            Raise(f, "OnDragDrop", DragArgs(New String() {file}))
            ' Tile 00 of stage 1 decodes pixel 1 to colour index 1, so the new swatch 1 colour
            ' shows once the ROM is dropped again.
            Assert.Equal(chosen, DirectCast(f.DataGridView1.Rows(2).Cells(0).Value, Bitmap).GetPixel(1, 0))
        End Using
    End Sub
End Class
