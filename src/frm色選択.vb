''' <summary>
''' Lets the user pick a color for a label supplied by the caller. Setting 対象 loads that label's
''' color into the preview lbl色00 and the three scroll bars. Swatch clicks and scroll-bar moves
''' change only the preview. 色設定 copies the preview's RGB back to the bars while bolCHG is set, so
''' the bars do not write back to the preview. OK copies the preview color to the target label, and
''' cancel leaves the target unchanged.
''' </summary>
Public Class frm色選択
    Private lblDEF As Label
    Private bolCHG As Boolean
    ''' <summary>
    ''' Must be set before OK is clicked, because btnOK_Click writes to lblDEF.
    ''' </summary>
    Public WriteOnly Property 対象() As Label
        Set(ByVal value As Label)
            lblDEF = value
            lbl色00.BackColor = lblDEF.BackColor
            色設定()
        End Set
    End Property
    Private Sub lbl色_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            lbl色01.Click, lbl色02.Click, lbl色03.Click, lbl色04.Click, lbl色05.Click, lbl色06.Click, _
            lbl色07.Click, lbl色08.Click, lbl色09.Click, lbl色10.Click, lbl色11.Click, lbl色12.Click, _
            lbl色13.Click, lbl色14.Click, lbl色15.Click, lbl色16.Click, lbl色17.Click, lbl色18.Click, _
            lbl色19.Click, lbl色20.Click, lbl色21.Click, lbl色22.Click, lbl色23.Click, lbl色24.Click, _
            lbl色25.Click, lbl色26.Click, lbl色27.Click, lbl色28.Click, lbl色29.Click, lbl色30.Click, _
            lbl色31.Click, lbl色32.Click, lbl色33.Click, lbl色34.Click, lbl色35.Click, lbl色36.Click, _
            lbl色37.Click, lbl色38.Click, lbl色39.Click, lbl色40.Click, lbl色41.Click, lbl色42.Click, _
            lbl色43.Click, lbl色44.Click, lbl色45.Click, lbl色46.Click, lbl色47.Click, lbl色48.Click, _
            lbl色49.Click, lbl色50.Click, lbl色51.Click, lbl色52.Click, lbl色53.Click, lbl色54.Click

        Dim lbl色 As Label = sender
        lbl色00.BackColor = lbl色.BackColor
        色設定()
    End Sub
    Private Sub hsc色_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsc赤.ValueChanged, hsc緑.ValueChanged, hsc青.ValueChanged
        ' Without this guard, 色設定 setting red first would rebuild the preview from the new red and
        ' the old green and blue, and the next lines would then read the wrong G and B.
        If bolCHG Then Exit Sub
        lbl色00.BackColor = Color.FromArgb(hsc赤.Value, hsc緑.Value, hsc青.Value)

    End Sub
    Private Sub 色設定()
        bolCHG = True
        hsc赤.Value = lbl色00.BackColor.R
        hsc緑.Value = lbl色00.BackColor.G
        hsc青.Value = lbl色00.BackColor.B
        bolCHG = False
    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' This is the only place the target label is changed.
        lblDEF.BackColor = lbl色00.BackColor
        Me.Close()
    End Sub
    Private Sub btnCAN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCAN.Click
        Me.Close()
    End Sub
End Class
