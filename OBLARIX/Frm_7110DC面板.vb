''' <summary>
''' 模拟显示 of the HGM7110-DC: the analog panel of Frm_面板 (LCD from LCD_Buffer, keys sending their
''' remote commands, mode and alarm LEDs) without the breaker and test keys, with the four battery
''' pack LEDs of status word 43 (bits 8 to 11: pack A charging / on load, pack B charging / on
''' load) in place of the breaker LEDs.
''' </summary>
Public Class Frm_7110DC面板
    Inherits Frm_面板

    Dim Legend(3) As Label

    Public Sub New()
        MyBase.New()
        For k As Integer = 0 To 3
            Legend(k) = New Label
            Legend(k).Location = New Point(500, 158 + k * 26)
            Legend(k).Size = New Size(130, 20)
            Legend(k).TextAlign = ContentAlignment.MiddleLeft
            Legend(k).ForeColor = Color.Sienna
            Panel1.Controls.Add(Legend(k))
            Legend(k).BringToFront()
        Next
        Dim leds() As PictureBox = {PictureBox6, PictureBox9, PictureBox8, PictureBox10}
        For k As Integer = 0 To 3
            leds(k).Location = New Point(476, 160 + k * 26)
        Next
    End Sub

    Private Sub Frm_7110DC面板_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim textC() As String = {"1#电池组充电", "1#电池组带载", "2#电池组充电", "2#电池组带载"}
        Dim textE() As String = {"Acc. 1# Charge", "Acc. 1# On Load", "Acc. 2# Charge", "Acc. 2# On Load"}
        For k As Integer = 0 To 3
            Legend(k).Text = IIf(InitValue(1) = 0, textC(k), textE(k))
        Next
        Label2.Visible = False
        Label3.Visible = False
        Label9.Visible = False
    End Sub

    ''' <summary>Runs after the panel's own tick and sets the battery pack LEDs.</summary>
    Private Sub TmrDisplay_Tick_DC(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        If ComData_Err Or Com_Err Then Exit Sub
        PictureBox4.Visible = False
        PictureBox7.Visible = True
        Dim leds() As PictureBox = {PictureBox6, PictureBox9, PictureBox8, PictureBox10}
        For k As Integer = 0 To 3
            leds(k).Visible = True
            LedDisplayN(leds(k), 43, 8 + k)
        Next
    End Sub

End Class
