<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm色選択
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl色00 = New System.Windows.Forms.Label()
        Me.lbl色01 = New System.Windows.Forms.Label()
        Me.lbl色02 = New System.Windows.Forms.Label()
        Me.lbl色03 = New System.Windows.Forms.Label()
        Me.lbl色04 = New System.Windows.Forms.Label()
        Me.lbl色05 = New System.Windows.Forms.Label()
        Me.lbl色06 = New System.Windows.Forms.Label()
        Me.lbl色12 = New System.Windows.Forms.Label()
        Me.lbl色11 = New System.Windows.Forms.Label()
        Me.lbl色10 = New System.Windows.Forms.Label()
        Me.lbl色09 = New System.Windows.Forms.Label()
        Me.lbl色08 = New System.Windows.Forms.Label()
        Me.lbl色07 = New System.Windows.Forms.Label()
        Me.lbl色18 = New System.Windows.Forms.Label()
        Me.lbl色17 = New System.Windows.Forms.Label()
        Me.lbl色16 = New System.Windows.Forms.Label()
        Me.lbl色15 = New System.Windows.Forms.Label()
        Me.lbl色14 = New System.Windows.Forms.Label()
        Me.lbl色13 = New System.Windows.Forms.Label()
        Me.lbl色24 = New System.Windows.Forms.Label()
        Me.lbl色23 = New System.Windows.Forms.Label()
        Me.lbl色22 = New System.Windows.Forms.Label()
        Me.lbl色21 = New System.Windows.Forms.Label()
        Me.lbl色20 = New System.Windows.Forms.Label()
        Me.lbl色19 = New System.Windows.Forms.Label()
        Me.lbl色30 = New System.Windows.Forms.Label()
        Me.lbl色29 = New System.Windows.Forms.Label()
        Me.lbl色28 = New System.Windows.Forms.Label()
        Me.lbl色27 = New System.Windows.Forms.Label()
        Me.lbl色26 = New System.Windows.Forms.Label()
        Me.lbl色25 = New System.Windows.Forms.Label()
        Me.lbl色36 = New System.Windows.Forms.Label()
        Me.lbl色35 = New System.Windows.Forms.Label()
        Me.lbl色34 = New System.Windows.Forms.Label()
        Me.lbl色33 = New System.Windows.Forms.Label()
        Me.lbl色32 = New System.Windows.Forms.Label()
        Me.lbl色31 = New System.Windows.Forms.Label()
        Me.lbl色42 = New System.Windows.Forms.Label()
        Me.lbl色41 = New System.Windows.Forms.Label()
        Me.lbl色40 = New System.Windows.Forms.Label()
        Me.lbl色39 = New System.Windows.Forms.Label()
        Me.lbl色38 = New System.Windows.Forms.Label()
        Me.lbl色37 = New System.Windows.Forms.Label()
        Me.lbl色48 = New System.Windows.Forms.Label()
        Me.lbl色47 = New System.Windows.Forms.Label()
        Me.lbl色46 = New System.Windows.Forms.Label()
        Me.lbl色45 = New System.Windows.Forms.Label()
        Me.lbl色44 = New System.Windows.Forms.Label()
        Me.lbl色43 = New System.Windows.Forms.Label()
        Me.lbl色51 = New System.Windows.Forms.Label()
        Me.lbl色50 = New System.Windows.Forms.Label()
        Me.lbl色49 = New System.Windows.Forms.Label()
        Me.hsc赤 = New System.Windows.Forms.HScrollBar()
        Me.hsc緑 = New System.Windows.Forms.HScrollBar()
        Me.hsc青 = New System.Windows.Forms.HScrollBar()
        Me.lbl赤 = New System.Windows.Forms.Label()
        Me.lbl緑 = New System.Windows.Forms.Label()
        Me.lbl青 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCAN = New System.Windows.Forms.Button()
        Me.lbl色52 = New System.Windows.Forms.Label()
        Me.lbl色53 = New System.Windows.Forms.Label()
        Me.lbl色54 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl色00
        '
        Me.lbl色00.BackColor = System.Drawing.Color.Blue
        Me.lbl色00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色00.Location = New System.Drawing.Point(7, 117)
        Me.lbl色00.Name = "lbl色00"
        Me.lbl色00.Size = New System.Drawing.Size(80, 80)
        Me.lbl色00.TabIndex = 0
        '
        'lbl色01
        '
        Me.lbl色01.BackColor = System.Drawing.Color.White
        Me.lbl色01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色01.Location = New System.Drawing.Point(7, 8)
        Me.lbl色01.Name = "lbl色01"
        Me.lbl色01.Size = New System.Drawing.Size(23, 14)
        Me.lbl色01.TabIndex = 1
        '
        'lbl色02
        '
        Me.lbl色02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl色02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色02.Location = New System.Drawing.Point(7, 26)
        Me.lbl色02.Name = "lbl色02"
        Me.lbl色02.Size = New System.Drawing.Size(23, 14)
        Me.lbl色02.TabIndex = 2
        '
        'lbl色03
        '
        Me.lbl色03.BackColor = System.Drawing.Color.Silver
        Me.lbl色03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色03.Location = New System.Drawing.Point(7, 44)
        Me.lbl色03.Name = "lbl色03"
        Me.lbl色03.Size = New System.Drawing.Size(23, 14)
        Me.lbl色03.TabIndex = 3
        '
        'lbl色04
        '
        Me.lbl色04.BackColor = System.Drawing.Color.Gray
        Me.lbl色04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色04.Location = New System.Drawing.Point(7, 62)
        Me.lbl色04.Name = "lbl色04"
        Me.lbl色04.Size = New System.Drawing.Size(23, 14)
        Me.lbl色04.TabIndex = 4
        '
        'lbl色05
        '
        Me.lbl色05.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl色05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色05.Location = New System.Drawing.Point(7, 80)
        Me.lbl色05.Name = "lbl色05"
        Me.lbl色05.Size = New System.Drawing.Size(23, 14)
        Me.lbl色05.TabIndex = 5
        '
        'lbl色06
        '
        Me.lbl色06.BackColor = System.Drawing.Color.Black
        Me.lbl色06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色06.Location = New System.Drawing.Point(7, 98)
        Me.lbl色06.Name = "lbl色06"
        Me.lbl色06.Size = New System.Drawing.Size(23, 14)
        Me.lbl色06.TabIndex = 6
        '
        'lbl色12
        '
        Me.lbl色12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl色12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色12.Location = New System.Drawing.Point(35, 98)
        Me.lbl色12.Name = "lbl色12"
        Me.lbl色12.Size = New System.Drawing.Size(23, 14)
        Me.lbl色12.TabIndex = 12
        '
        'lbl色11
        '
        Me.lbl色11.BackColor = System.Drawing.Color.Maroon
        Me.lbl色11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色11.Location = New System.Drawing.Point(35, 80)
        Me.lbl色11.Name = "lbl色11"
        Me.lbl色11.Size = New System.Drawing.Size(23, 14)
        Me.lbl色11.TabIndex = 11
        '
        'lbl色10
        '
        Me.lbl色10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl色10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色10.Location = New System.Drawing.Point(35, 62)
        Me.lbl色10.Name = "lbl色10"
        Me.lbl色10.Size = New System.Drawing.Size(23, 14)
        Me.lbl色10.TabIndex = 10
        '
        'lbl色09
        '
        Me.lbl色09.BackColor = System.Drawing.Color.Red
        Me.lbl色09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色09.Location = New System.Drawing.Point(35, 44)
        Me.lbl色09.Name = "lbl色09"
        Me.lbl色09.Size = New System.Drawing.Size(23, 14)
        Me.lbl色09.TabIndex = 9
        '
        'lbl色08
        '
        Me.lbl色08.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl色08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色08.Location = New System.Drawing.Point(35, 26)
        Me.lbl色08.Name = "lbl色08"
        Me.lbl色08.Size = New System.Drawing.Size(23, 14)
        Me.lbl色08.TabIndex = 8
        '
        'lbl色07
        '
        Me.lbl色07.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl色07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色07.Location = New System.Drawing.Point(35, 8)
        Me.lbl色07.Name = "lbl色07"
        Me.lbl色07.Size = New System.Drawing.Size(23, 14)
        Me.lbl色07.TabIndex = 7
        '
        'lbl色18
        '
        Me.lbl色18.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl色18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色18.Location = New System.Drawing.Point(64, 98)
        Me.lbl色18.Name = "lbl色18"
        Me.lbl色18.Size = New System.Drawing.Size(23, 14)
        Me.lbl色18.TabIndex = 18
        '
        'lbl色17
        '
        Me.lbl色17.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl色17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色17.Location = New System.Drawing.Point(64, 80)
        Me.lbl色17.Name = "lbl色17"
        Me.lbl色17.Size = New System.Drawing.Size(23, 14)
        Me.lbl色17.TabIndex = 17
        '
        'lbl色16
        '
        Me.lbl色16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl色16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色16.Location = New System.Drawing.Point(64, 62)
        Me.lbl色16.Name = "lbl色16"
        Me.lbl色16.Size = New System.Drawing.Size(23, 14)
        Me.lbl色16.TabIndex = 16
        '
        'lbl色15
        '
        Me.lbl色15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl色15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色15.Location = New System.Drawing.Point(64, 44)
        Me.lbl色15.Name = "lbl色15"
        Me.lbl色15.Size = New System.Drawing.Size(23, 14)
        Me.lbl色15.TabIndex = 15
        '
        'lbl色14
        '
        Me.lbl色14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl色14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色14.Location = New System.Drawing.Point(64, 26)
        Me.lbl色14.Name = "lbl色14"
        Me.lbl色14.Size = New System.Drawing.Size(23, 14)
        Me.lbl色14.TabIndex = 14
        '
        'lbl色13
        '
        Me.lbl色13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl色13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色13.Location = New System.Drawing.Point(64, 8)
        Me.lbl色13.Name = "lbl色13"
        Me.lbl色13.Size = New System.Drawing.Size(23, 14)
        Me.lbl色13.TabIndex = 13
        '
        'lbl色24
        '
        Me.lbl色24.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl色24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色24.Location = New System.Drawing.Point(93, 98)
        Me.lbl色24.Name = "lbl色24"
        Me.lbl色24.Size = New System.Drawing.Size(23, 14)
        Me.lbl色24.TabIndex = 24
        '
        'lbl色23
        '
        Me.lbl色23.BackColor = System.Drawing.Color.Olive
        Me.lbl色23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色23.Location = New System.Drawing.Point(93, 80)
        Me.lbl色23.Name = "lbl色23"
        Me.lbl色23.Size = New System.Drawing.Size(23, 14)
        Me.lbl色23.TabIndex = 23
        '
        'lbl色22
        '
        Me.lbl色22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl色22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色22.Location = New System.Drawing.Point(93, 62)
        Me.lbl色22.Name = "lbl色22"
        Me.lbl色22.Size = New System.Drawing.Size(23, 14)
        Me.lbl色22.TabIndex = 22
        '
        'lbl色21
        '
        Me.lbl色21.BackColor = System.Drawing.Color.Yellow
        Me.lbl色21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色21.Location = New System.Drawing.Point(93, 44)
        Me.lbl色21.Name = "lbl色21"
        Me.lbl色21.Size = New System.Drawing.Size(23, 14)
        Me.lbl色21.TabIndex = 21
        '
        'lbl色20
        '
        Me.lbl色20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl色20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色20.Location = New System.Drawing.Point(93, 26)
        Me.lbl色20.Name = "lbl色20"
        Me.lbl色20.Size = New System.Drawing.Size(23, 14)
        Me.lbl色20.TabIndex = 20
        '
        'lbl色19
        '
        Me.lbl色19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl色19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色19.Location = New System.Drawing.Point(93, 8)
        Me.lbl色19.Name = "lbl色19"
        Me.lbl色19.Size = New System.Drawing.Size(23, 14)
        Me.lbl色19.TabIndex = 19
        '
        'lbl色30
        '
        Me.lbl色30.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl色30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色30.Location = New System.Drawing.Point(122, 98)
        Me.lbl色30.Name = "lbl色30"
        Me.lbl色30.Size = New System.Drawing.Size(23, 14)
        Me.lbl色30.TabIndex = 30
        '
        'lbl色29
        '
        Me.lbl色29.BackColor = System.Drawing.Color.Green
        Me.lbl色29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色29.Location = New System.Drawing.Point(122, 80)
        Me.lbl色29.Name = "lbl色29"
        Me.lbl色29.Size = New System.Drawing.Size(23, 14)
        Me.lbl色29.TabIndex = 29
        '
        'lbl色28
        '
        Me.lbl色28.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl色28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色28.Location = New System.Drawing.Point(122, 62)
        Me.lbl色28.Name = "lbl色28"
        Me.lbl色28.Size = New System.Drawing.Size(23, 14)
        Me.lbl色28.TabIndex = 28
        '
        'lbl色27
        '
        Me.lbl色27.BackColor = System.Drawing.Color.Lime
        Me.lbl色27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色27.Location = New System.Drawing.Point(122, 44)
        Me.lbl色27.Name = "lbl色27"
        Me.lbl色27.Size = New System.Drawing.Size(23, 14)
        Me.lbl色27.TabIndex = 27
        '
        'lbl色26
        '
        Me.lbl色26.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl色26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色26.Location = New System.Drawing.Point(122, 26)
        Me.lbl色26.Name = "lbl色26"
        Me.lbl色26.Size = New System.Drawing.Size(23, 14)
        Me.lbl色26.TabIndex = 26
        '
        'lbl色25
        '
        Me.lbl色25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl色25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色25.Location = New System.Drawing.Point(122, 8)
        Me.lbl色25.Name = "lbl色25"
        Me.lbl色25.Size = New System.Drawing.Size(23, 14)
        Me.lbl色25.TabIndex = 25
        '
        'lbl色36
        '
        Me.lbl色36.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl色36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色36.Location = New System.Drawing.Point(151, 98)
        Me.lbl色36.Name = "lbl色36"
        Me.lbl色36.Size = New System.Drawing.Size(23, 14)
        Me.lbl色36.TabIndex = 36
        '
        'lbl色35
        '
        Me.lbl色35.BackColor = System.Drawing.Color.Teal
        Me.lbl色35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色35.Location = New System.Drawing.Point(151, 80)
        Me.lbl色35.Name = "lbl色35"
        Me.lbl色35.Size = New System.Drawing.Size(23, 14)
        Me.lbl色35.TabIndex = 35
        '
        'lbl色34
        '
        Me.lbl色34.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl色34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色34.Location = New System.Drawing.Point(151, 62)
        Me.lbl色34.Name = "lbl色34"
        Me.lbl色34.Size = New System.Drawing.Size(23, 14)
        Me.lbl色34.TabIndex = 34
        '
        'lbl色33
        '
        Me.lbl色33.BackColor = System.Drawing.Color.Cyan
        Me.lbl色33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色33.Location = New System.Drawing.Point(151, 44)
        Me.lbl色33.Name = "lbl色33"
        Me.lbl色33.Size = New System.Drawing.Size(23, 14)
        Me.lbl色33.TabIndex = 33
        '
        'lbl色32
        '
        Me.lbl色32.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl色32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色32.Location = New System.Drawing.Point(151, 26)
        Me.lbl色32.Name = "lbl色32"
        Me.lbl色32.Size = New System.Drawing.Size(23, 14)
        Me.lbl色32.TabIndex = 32
        '
        'lbl色31
        '
        Me.lbl色31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl色31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色31.Location = New System.Drawing.Point(151, 8)
        Me.lbl色31.Name = "lbl色31"
        Me.lbl色31.Size = New System.Drawing.Size(23, 14)
        Me.lbl色31.TabIndex = 31
        '
        'lbl色42
        '
        Me.lbl色42.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl色42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色42.Location = New System.Drawing.Point(180, 98)
        Me.lbl色42.Name = "lbl色42"
        Me.lbl色42.Size = New System.Drawing.Size(23, 14)
        Me.lbl色42.TabIndex = 42
        '
        'lbl色41
        '
        Me.lbl色41.BackColor = System.Drawing.Color.Navy
        Me.lbl色41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色41.Location = New System.Drawing.Point(180, 80)
        Me.lbl色41.Name = "lbl色41"
        Me.lbl色41.Size = New System.Drawing.Size(23, 14)
        Me.lbl色41.TabIndex = 41
        '
        'lbl色40
        '
        Me.lbl色40.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl色40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色40.Location = New System.Drawing.Point(180, 62)
        Me.lbl色40.Name = "lbl色40"
        Me.lbl色40.Size = New System.Drawing.Size(23, 14)
        Me.lbl色40.TabIndex = 40
        '
        'lbl色39
        '
        Me.lbl色39.BackColor = System.Drawing.Color.Blue
        Me.lbl色39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色39.Location = New System.Drawing.Point(180, 44)
        Me.lbl色39.Name = "lbl色39"
        Me.lbl色39.Size = New System.Drawing.Size(23, 14)
        Me.lbl色39.TabIndex = 39
        '
        'lbl色38
        '
        Me.lbl色38.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl色38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色38.Location = New System.Drawing.Point(180, 26)
        Me.lbl色38.Name = "lbl色38"
        Me.lbl色38.Size = New System.Drawing.Size(23, 14)
        Me.lbl色38.TabIndex = 38
        '
        'lbl色37
        '
        Me.lbl色37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl色37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色37.Location = New System.Drawing.Point(180, 8)
        Me.lbl色37.Name = "lbl色37"
        Me.lbl色37.Size = New System.Drawing.Size(23, 14)
        Me.lbl色37.TabIndex = 37
        '
        'lbl色48
        '
        Me.lbl色48.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl色48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色48.Location = New System.Drawing.Point(209, 98)
        Me.lbl色48.Name = "lbl色48"
        Me.lbl色48.Size = New System.Drawing.Size(23, 14)
        Me.lbl色48.TabIndex = 48
        '
        'lbl色47
        '
        Me.lbl色47.BackColor = System.Drawing.Color.Purple
        Me.lbl色47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色47.Location = New System.Drawing.Point(209, 80)
        Me.lbl色47.Name = "lbl色47"
        Me.lbl色47.Size = New System.Drawing.Size(23, 14)
        Me.lbl色47.TabIndex = 47
        '
        'lbl色46
        '
        Me.lbl色46.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl色46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色46.Location = New System.Drawing.Point(209, 62)
        Me.lbl色46.Name = "lbl色46"
        Me.lbl色46.Size = New System.Drawing.Size(23, 14)
        Me.lbl色46.TabIndex = 46
        '
        'lbl色45
        '
        Me.lbl色45.BackColor = System.Drawing.Color.Fuchsia
        Me.lbl色45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色45.Location = New System.Drawing.Point(209, 44)
        Me.lbl色45.Name = "lbl色45"
        Me.lbl色45.Size = New System.Drawing.Size(23, 14)
        Me.lbl色45.TabIndex = 45
        '
        'lbl色44
        '
        Me.lbl色44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl色44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色44.Location = New System.Drawing.Point(209, 26)
        Me.lbl色44.Name = "lbl色44"
        Me.lbl色44.Size = New System.Drawing.Size(23, 14)
        Me.lbl色44.TabIndex = 44
        '
        'lbl色43
        '
        Me.lbl色43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl色43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色43.Location = New System.Drawing.Point(209, 8)
        Me.lbl色43.Name = "lbl色43"
        Me.lbl色43.Size = New System.Drawing.Size(23, 14)
        Me.lbl色43.TabIndex = 43
        '
        'lbl色51
        '
        Me.lbl色51.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.lbl色51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色51.Location = New System.Drawing.Point(238, 44)
        Me.lbl色51.Name = "lbl色51"
        Me.lbl色51.Size = New System.Drawing.Size(23, 14)
        Me.lbl色51.TabIndex = 51
        '
        'lbl色50
        '
        Me.lbl色50.BackColor = System.Drawing.Color.Lavender
        Me.lbl色50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色50.Location = New System.Drawing.Point(238, 26)
        Me.lbl色50.Name = "lbl色50"
        Me.lbl色50.Size = New System.Drawing.Size(23, 14)
        Me.lbl色50.TabIndex = 50
        '
        'lbl色49
        '
        Me.lbl色49.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl色49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色49.Location = New System.Drawing.Point(238, 8)
        Me.lbl色49.Name = "lbl色49"
        Me.lbl色49.Size = New System.Drawing.Size(23, 14)
        Me.lbl色49.TabIndex = 49
        '
        'hsc赤
        '
        Me.hsc赤.LargeChange = 1
        Me.hsc赤.Location = New System.Drawing.Point(116, 136)
        Me.hsc赤.Maximum = 255
        Me.hsc赤.Name = "hsc赤"
        Me.hsc赤.Size = New System.Drawing.Size(145, 16)
        Me.hsc赤.TabIndex = 55
        '
        'hsc緑
        '
        Me.hsc緑.LargeChange = 1
        Me.hsc緑.Location = New System.Drawing.Point(116, 160)
        Me.hsc緑.Maximum = 255
        Me.hsc緑.Name = "hsc緑"
        Me.hsc緑.Size = New System.Drawing.Size(145, 16)
        Me.hsc緑.TabIndex = 56
        '
        'hsc青
        '
        Me.hsc青.LargeChange = 1
        Me.hsc青.Location = New System.Drawing.Point(116, 181)
        Me.hsc青.Maximum = 255
        Me.hsc青.Name = "hsc青"
        Me.hsc青.Size = New System.Drawing.Size(145, 16)
        Me.hsc青.TabIndex = 57
        '
        'lbl赤
        '
        Me.lbl赤.AutoSize = True
        Me.lbl赤.Location = New System.Drawing.Point(96, 136)
        Me.lbl赤.Name = "lbl赤"
        Me.lbl赤.Size = New System.Drawing.Size(17, 12)
        Me.lbl赤.TabIndex = 58
        Me.lbl赤.Text = "赤"
        '
        'lbl緑
        '
        Me.lbl緑.AutoSize = True
        Me.lbl緑.Location = New System.Drawing.Point(96, 160)
        Me.lbl緑.Name = "lbl緑"
        Me.lbl緑.Size = New System.Drawing.Size(17, 12)
        Me.lbl緑.TabIndex = 59
        Me.lbl緑.Text = "緑"
        '
        'lbl青
        '
        Me.lbl青.AutoSize = True
        Me.lbl青.Location = New System.Drawing.Point(96, 185)
        Me.lbl青.Name = "lbl青"
        Me.lbl青.Size = New System.Drawing.Size(17, 12)
        Me.lbl青.TabIndex = 60
        Me.lbl青.Text = "青"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(114, 118)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 12)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "色の作成"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(7, 209)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(67, 20)
        Me.btnOK.TabIndex = 62
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCAN
        '
        Me.btnCAN.Location = New System.Drawing.Point(194, 209)
        Me.btnCAN.Name = "btnCAN"
        Me.btnCAN.Size = New System.Drawing.Size(67, 20)
        Me.btnCAN.TabIndex = 63
        Me.btnCAN.Text = "キャンセル"
        Me.btnCAN.UseVisualStyleBackColor = True
        '
        'lbl色52
        '
        Me.lbl色52.BackColor = System.Drawing.Color.MistyRose
        Me.lbl色52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色52.Location = New System.Drawing.Point(238, 62)
        Me.lbl色52.Name = "lbl色52"
        Me.lbl色52.Size = New System.Drawing.Size(23, 14)
        Me.lbl色52.TabIndex = 64
        '
        'lbl色53
        '
        Me.lbl色53.BackColor = System.Drawing.Color.AliceBlue
        Me.lbl色53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色53.Location = New System.Drawing.Point(238, 80)
        Me.lbl色53.Name = "lbl色53"
        Me.lbl色53.Size = New System.Drawing.Size(23, 14)
        Me.lbl色53.TabIndex = 65
        '
        'lbl色54
        '
        Me.lbl色54.BackColor = System.Drawing.Color.LavenderBlush
        Me.lbl色54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl色54.Location = New System.Drawing.Point(238, 98)
        Me.lbl色54.Name = "lbl色54"
        Me.lbl色54.Size = New System.Drawing.Size(23, 14)
        Me.lbl色54.TabIndex = 66
        '
        'frm色選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(268, 232)
        Me.Controls.Add(Me.lbl色54)
        Me.Controls.Add(Me.lbl色53)
        Me.Controls.Add(Me.lbl色52)
        Me.Controls.Add(Me.btnCAN)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl青)
        Me.Controls.Add(Me.lbl緑)
        Me.Controls.Add(Me.lbl赤)
        Me.Controls.Add(Me.hsc青)
        Me.Controls.Add(Me.hsc緑)
        Me.Controls.Add(Me.hsc赤)
        Me.Controls.Add(Me.lbl色51)
        Me.Controls.Add(Me.lbl色50)
        Me.Controls.Add(Me.lbl色49)
        Me.Controls.Add(Me.lbl色48)
        Me.Controls.Add(Me.lbl色47)
        Me.Controls.Add(Me.lbl色46)
        Me.Controls.Add(Me.lbl色45)
        Me.Controls.Add(Me.lbl色44)
        Me.Controls.Add(Me.lbl色43)
        Me.Controls.Add(Me.lbl色42)
        Me.Controls.Add(Me.lbl色41)
        Me.Controls.Add(Me.lbl色40)
        Me.Controls.Add(Me.lbl色39)
        Me.Controls.Add(Me.lbl色38)
        Me.Controls.Add(Me.lbl色37)
        Me.Controls.Add(Me.lbl色36)
        Me.Controls.Add(Me.lbl色35)
        Me.Controls.Add(Me.lbl色34)
        Me.Controls.Add(Me.lbl色33)
        Me.Controls.Add(Me.lbl色32)
        Me.Controls.Add(Me.lbl色31)
        Me.Controls.Add(Me.lbl色30)
        Me.Controls.Add(Me.lbl色29)
        Me.Controls.Add(Me.lbl色28)
        Me.Controls.Add(Me.lbl色27)
        Me.Controls.Add(Me.lbl色26)
        Me.Controls.Add(Me.lbl色25)
        Me.Controls.Add(Me.lbl色24)
        Me.Controls.Add(Me.lbl色23)
        Me.Controls.Add(Me.lbl色22)
        Me.Controls.Add(Me.lbl色21)
        Me.Controls.Add(Me.lbl色20)
        Me.Controls.Add(Me.lbl色19)
        Me.Controls.Add(Me.lbl色18)
        Me.Controls.Add(Me.lbl色17)
        Me.Controls.Add(Me.lbl色16)
        Me.Controls.Add(Me.lbl色15)
        Me.Controls.Add(Me.lbl色14)
        Me.Controls.Add(Me.lbl色13)
        Me.Controls.Add(Me.lbl色12)
        Me.Controls.Add(Me.lbl色11)
        Me.Controls.Add(Me.lbl色10)
        Me.Controls.Add(Me.lbl色09)
        Me.Controls.Add(Me.lbl色08)
        Me.Controls.Add(Me.lbl色07)
        Me.Controls.Add(Me.lbl色06)
        Me.Controls.Add(Me.lbl色05)
        Me.Controls.Add(Me.lbl色04)
        Me.Controls.Add(Me.lbl色03)
        Me.Controls.Add(Me.lbl色02)
        Me.Controls.Add(Me.lbl色01)
        Me.Controls.Add(Me.lbl色00)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm色選択"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frm色選択"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl色00 As System.Windows.Forms.Label
    Friend WithEvents lbl色01 As System.Windows.Forms.Label
    Friend WithEvents lbl色02 As System.Windows.Forms.Label
    Friend WithEvents lbl色03 As System.Windows.Forms.Label
    Friend WithEvents lbl色04 As System.Windows.Forms.Label
    Friend WithEvents lbl色05 As System.Windows.Forms.Label
    Friend WithEvents lbl色06 As System.Windows.Forms.Label
    Friend WithEvents lbl色12 As System.Windows.Forms.Label
    Friend WithEvents lbl色11 As System.Windows.Forms.Label
    Friend WithEvents lbl色10 As System.Windows.Forms.Label
    Friend WithEvents lbl色09 As System.Windows.Forms.Label
    Friend WithEvents lbl色08 As System.Windows.Forms.Label
    Friend WithEvents lbl色07 As System.Windows.Forms.Label
    Friend WithEvents lbl色18 As System.Windows.Forms.Label
    Friend WithEvents lbl色17 As System.Windows.Forms.Label
    Friend WithEvents lbl色16 As System.Windows.Forms.Label
    Friend WithEvents lbl色15 As System.Windows.Forms.Label
    Friend WithEvents lbl色14 As System.Windows.Forms.Label
    Friend WithEvents lbl色13 As System.Windows.Forms.Label
    Friend WithEvents lbl色24 As System.Windows.Forms.Label
    Friend WithEvents lbl色23 As System.Windows.Forms.Label
    Friend WithEvents lbl色22 As System.Windows.Forms.Label
    Friend WithEvents lbl色21 As System.Windows.Forms.Label
    Friend WithEvents lbl色20 As System.Windows.Forms.Label
    Friend WithEvents lbl色19 As System.Windows.Forms.Label
    Friend WithEvents lbl色30 As System.Windows.Forms.Label
    Friend WithEvents lbl色29 As System.Windows.Forms.Label
    Friend WithEvents lbl色28 As System.Windows.Forms.Label
    Friend WithEvents lbl色27 As System.Windows.Forms.Label
    Friend WithEvents lbl色26 As System.Windows.Forms.Label
    Friend WithEvents lbl色25 As System.Windows.Forms.Label
    Friend WithEvents lbl色36 As System.Windows.Forms.Label
    Friend WithEvents lbl色35 As System.Windows.Forms.Label
    Friend WithEvents lbl色34 As System.Windows.Forms.Label
    Friend WithEvents lbl色33 As System.Windows.Forms.Label
    Friend WithEvents lbl色32 As System.Windows.Forms.Label
    Friend WithEvents lbl色31 As System.Windows.Forms.Label
    Friend WithEvents lbl色42 As System.Windows.Forms.Label
    Friend WithEvents lbl色41 As System.Windows.Forms.Label
    Friend WithEvents lbl色40 As System.Windows.Forms.Label
    Friend WithEvents lbl色39 As System.Windows.Forms.Label
    Friend WithEvents lbl色38 As System.Windows.Forms.Label
    Friend WithEvents lbl色37 As System.Windows.Forms.Label
    Friend WithEvents lbl色48 As System.Windows.Forms.Label
    Friend WithEvents lbl色47 As System.Windows.Forms.Label
    Friend WithEvents lbl色46 As System.Windows.Forms.Label
    Friend WithEvents lbl色45 As System.Windows.Forms.Label
    Friend WithEvents lbl色44 As System.Windows.Forms.Label
    Friend WithEvents lbl色43 As System.Windows.Forms.Label
    Friend WithEvents lbl色51 As System.Windows.Forms.Label
    Friend WithEvents lbl色50 As System.Windows.Forms.Label
    Friend WithEvents lbl色49 As System.Windows.Forms.Label
    Friend WithEvents hsc赤 As System.Windows.Forms.HScrollBar
    Friend WithEvents hsc緑 As System.Windows.Forms.HScrollBar
    Friend WithEvents hsc青 As System.Windows.Forms.HScrollBar
    Friend WithEvents lbl赤 As System.Windows.Forms.Label
    Friend WithEvents lbl緑 As System.Windows.Forms.Label
    Friend WithEvents lbl青 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCAN As System.Windows.Forms.Button
    Friend WithEvents lbl色52 As System.Windows.Forms.Label
    Friend WithEvents lbl色53 As System.Windows.Forms.Label
    Friend WithEvents lbl色54 As System.Windows.Forms.Label
End Class
