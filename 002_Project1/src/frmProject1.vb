' Converts miles, yards, feet and inches typed into text boxes into kilometers, meters and
' centimeters shown in the result box.
Option Explicit On

Public Class frmProject1
    Private Sub Project1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtMiles.Text = "0"
        txtYards.Text = "0"
        txtFeet.Text = "0"
        txtInches.Text = "0"
        txtResult.Text = "0"
    End Sub

    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        Dim Kilos As Long
        Dim remain As Integer
        Dim Inches, Meters, MeterFraction, Centimeters As Single


        ' Totals the input in inches (63360 per mile, 36 per yard, 12 per foot); text that isn't a
        ' number makes the conversion throw.
        Inches = CSng(63360 * CLng(txtMiles.Text) + 36 * CLng(txtYards.Text) +
                  12 * CLng(txtFeet.Text) + txtInches.Text)
        Meters = CSng(Inches / 39.37)
        ' Int rounds down, splitting meters into whole kilometers, whole meters and a fraction;
        ' one mile is about 1609.347 m, giving 1 km, 609 m and 34.7 cm.
        Kilos = CLng(Int(Meters / 1000))
        remain = CInt(Int(Meters - Kilos * 1000))
        MeterFraction = Meters - Kilos * 1000 - remain
        Centimeters = MeterFraction * 100
        txtResult.Text = "The Metric Length is " + CStr(Kilos) + " kilometers, " + vbCrLf _
            + CStr(remain) + " meters, " + vbCrLf + CStr(Math.Round(Centimeters, 1)) + " centimeters."
    End Sub
End Class
