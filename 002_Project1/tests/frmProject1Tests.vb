' Drives the real frmProject1 through its controls, as a user would.
Public Class frmProject1Tests
    Implements IDisposable

    Private ReadOnly frm As New Project1.frmProject1()

    Public Sub New()
        frm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
    End Sub

    Private Sub Convert(strMiles As String, strYards As String, strFeet As String, strInches As String)
        frm.Controls("txtMiles").Text = strMiles
        frm.Controls("txtYards").Text = strYards
        frm.Controls("txtFeet").Text = strFeet
        frm.Controls("txtInches").Text = strInches
        ' PerformClick runs the handler at once, so the result box is set, or an exception
        ' propagates, before Convert returns.
        CType(frm.Controls("btnConvert"), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub StartShowsZeros()
        For Each strBox In {"txtMiles", "txtYards", "txtFeet", "txtInches", "txtResult"}
            Assert.Equal("0", frm.Controls(strBox).Text)
        Next
    End Sub

    <Fact>
    Public Sub ConvertsToMetric()
        Convert("2", "100", "3", "7.25")
        ' In total this is 126720 + 3600 + 36 + 7.25 = 130363.25 inches; divided by 39.37 inches
        ' per meter that is 3311.233 m, which gives 3 km, 311 m and 23.3 cm.
        Assert.Equal("The Metric Length is 3 kilometers, " & vbCrLf & "311 meters, " & vbCrLf & "23.3 centimeters.", frm.Controls("txtResult").Text)
    End Sub

    <Fact>
    Public Sub EmptyTextThrows()
        ' Converting an empty string to a number throws InvalidCastException in Visual Basic, and
        ' the exception reaches the test through PerformClick.
        Assert.Throws(Of InvalidCastException)(Sub() Convert("", "0", "0", "0"))
    End Sub
End Class
