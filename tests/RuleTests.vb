Imports Xunit
Imports pregen.Tests.TestRom

'作業が頼る決まりごと
Public Class RuleTests
    Inherits RomTest

    ''' <summary>
    ''' Top pixel row of map row 2, column 0, which is byte 00 in every stage these tests select,
    ''' away from the sprite rows.
    ''' </summary>
    Private Function Pixel(ByVal f As pregen.Form1, ByVal x As Integer) As Integer
        Return DirectCast(f.DataGridView1.Rows(2).Cells(0).Value, Bitmap).GetPixel(x, 0).ToArgb()
    End Function

    Private Function SpritePixel(ByVal f As pregen.Form1) As Integer
        Return DirectCast(Pick(f.Panel1, "C0").Image, Bitmap).GetPixel(0, 0).ToArgb()
    End Function

    <Fact>
    Public Sub Tiles_DecodeTwoBitsIntoTheSwatchColours()
        Using f As pregen.Form1 = Opened(file)
            Dim sw() As Integer = Swatches(f).Select(Function(l) l.BackColor.ToArgb()).ToArray()
            ' Tile 0 of BG sheet 0 has planes 55 and 33; pixel x takes bit 7 - x of each, low
            ' plane plus twice the high plane: x=0 gives 0, x=1 gives 1, x=2 gives 0+2, x=3 gives
            ' 1+2.
            Assert.Equal({sw(0), sw(1), sw(2), sw(3), sw(0)}, Enumerable.Range(0, 5).Select(Function(x) Pixel(f, x)))
            Assert.Equal(sw(1), SpritePixel(f))
        End Using
    End Sub

    <Fact>
    Public Sub Stages_TakeTheirPatternAndStage30TheFourthSpriteSheet()
        Using f As pregen.Form1 = Opened(file)
            Dim sw() As Integer = Swatches(f).Select(Function(l) l.BackColor.ToArgb()).ToArray()
            ' Stage 3 draws from sheet 1, whose sprite half is blank (colour 0) and whose BG tile
            ' is all colour 3; stage 4 uses sheet 2, BG colour 1 and sprite colour 2.
            f.ComboBox1.SelectedIndex = 2
            Assert.Equal({sw(3), sw(0)}, {Pixel(f, 0), SpritePixel(f)})
            f.ComboBox1.SelectedIndex = 3
            Assert.Equal({sw(1), sw(2)}, {Pixel(f, 0), SpritePixel(f)})
            ' Stage 30 keeps BG sheet 2 but takes sprites from sheet 3; a tile placed by a click
            ' must use the same BG sheet.
            f.ComboBox1.SelectedIndex = 29
            Assert.Equal({sw(1), sw(3)}, {Pixel(f, 0), SpritePixel(f)})
            Cell(f, 0, 3)
            Raise(Pick(f.Panel2, "00"), "OnClick", EventArgs.Empty)
            Assert.Equal(sw(1), DirectCast(f.DataGridView1.Rows(3).Cells(0).Value, Bitmap).GetPixel(0, 0).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub DragEnter_AcceptsOnlyAnExistingFile()
        Using f As New pregen.Form1
            Dim e As DragEventArgs = DragArgs(New String() {file & ".none"})
            Raise(f, "OnDragEnter", e)
            Assert.Equal(DragDropEffects.None, e.Effect)
            e = DragArgs(New String() {file})
            Raise(f, "OnDragEnter", e)
            Assert.Equal(DragDropEffects.Copy, e.Effect)
        End Using
    End Sub

    <Fact>
    Public Sub BgTile_LeavesTheSpriteRowsAlone()
        Using f As pregen.Form1 = Opened(file)
            For row As Integer = 0 To 1
                Dim c As DataGridViewCell = Cell(f, 0, row)
                Dim tag As Object = c.Tag, image As Object = c.Value
                Raise(Pick(f.Panel2, "05"), "OnClick", EventArgs.Empty)
                Assert.Equal(tag, c.Tag)
                ' Rows 0 and 1 of column 0 hold the sprite code and row byte; Assert.Same checks
                ' the image object itself is left in place.
                Assert.Same(image, c.Value)
            Next
        End Using
    End Sub
End Class
