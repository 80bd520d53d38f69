''' <summary>
''' Thin helpers over System.IO.File that read a whole text or binary file into a ByRef argument or
''' overwrite a binary file, plus the folder holding the executable and HexX, which gives uppercase
''' hex padded to at least two digits, e.g. 10 gives "0A" and 256 gives "100".
''' </summary>
Module Module1
    'データファイルのあるフォルダ（pregen.exe のフォルダ）
    Public ReadOnly PATH As String = My.Application.Info.DirectoryPath

    'テキストファイルをすべて読み込む
    Public Sub TXT_READ(ByVal file As String, ByRef text As String)
        text = System.IO.File.ReadAllText(file)
    End Sub

    'バイナリファイルをすべて読み込む
    Public Sub BIN_READ(ByVal file As String, ByRef data() As Byte)
        data = System.IO.File.ReadAllBytes(file)
    End Sub

    'バイナリファイルに上書きする
    Public Sub BIN_WRITE(ByVal file As String, ByVal data() As Byte)
        System.IO.File.WriteAllBytes(file, data)
    End Sub

    '２桁の１６進文字列
    Public Function HexX(ByVal value As Integer) As String
        Return Hex(value).PadLeft(2, "0"c)
    End Function
End Module
