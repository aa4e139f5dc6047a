' Drives the real frmProject5 through its controls, as a user would.
Public Class frmProject5Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the test class for each test, so every test starts with a
    ''' fresh form and zeroed counters.
    ''' </summary>
    Private ReadOnly frm As New project5.frmProject5()
    ''' <summary>
    ''' Counts every dialog closed during the test, summed over all clicks; strDocument keeps only
    ''' the text of the last dialog that had a txtDocument box.
    ''' </summary>
    Private intDialogs As Integer
    Private strDocument As String

    Public Sub New()
        ' Showing the form makes its buttons visible, and PerformClick raises Click only on a
        ' button that can be selected.
        frm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
    End Sub

    ' Clicks a button; each modal dialog it opens (MsgBox, frmDisplay) is counted, its list kept and closed.
    Private Sub Click(strButton As String)
        ' A modal dialog runs its own message loop, so this forms timer still ticks while
        ' PerformClick is blocked inside the handler, and closing the dialog lets the click
        ' return; disposal stops the timer afterwards.
        Using tmr As New Timer With {.Interval = 50}
            AddHandler tmr.Tick, Sub()
                                     ' ToList takes a snapshot because closing a form changes
                                     ' Application.OpenForms during the loop, and excluding frm
                                     ' leaves only the dialogs.
                                     For Each dlg In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm).ToList()
                                         intDialogs += 1
                                         ' The list text has to be read before Close.
                                         If dlg.Controls.ContainsKey("txtDocument") Then strDocument = dlg.Controls("txtDocument").Text
                                         dlg.Close()
                                     Next
                                 End Sub
            tmr.Start()
            ' PerformClick returns only after the handler and any dialogs it opened have finished,
            ' so the counters are final when Click returns.
            CType(frm.Controls(strButton), Button).PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' Leaving the seat empty asks the form to pick a seat itself.
    ''' </summary>
    Private Sub Add(strName As String, Optional strSeat As String = "")
        frm.Controls("txtPassName").Text = strName
        frm.Controls("txtSeat").Text = strSeat
        Click("btnAddPass")
    End Sub

    Private Sub Delete(strName As String)
        frm.Controls("txtPassName").Text = strName
        Click("btnDeletePass")
    End Sub

    Private Sub FillPlane()
        ' 40 passengers fill the plane, which the later rows and seat 10D show as 10 rows of four
        ' seats.
        For intI = 1 To 40
            Add("P" & intI)
        Next
    End Sub

    Private Function Row(intRow As Integer) As String
        ' Splits on line breaks and returns the line at index intRow, so Row(1) is the second line
        ' of the box.
        Return frm.Controls("txtSeating").Text.Split({vbNewLine}, StringSplitOptions.None)(intRow)
    End Function

    Private ReadOnly Property Count As String
        Get
            Return frm.Controls("lblPassCount").Text
        End Get
    End Property

    Private ReadOnly Property Waiting As String
        Get
            Return frm.Controls("txtWaiting").Text
        End Get
    End Property

    <Fact>
    Public Sub AddToNamedSeat()
        Add("Ann", "3b")
        ' The lowercase b is accepted, and only column B of row 3 is marked.
        Assert.Equal(" 3      X         ", Row(3))
        Assert.Equal("Passenger Count: 1", Count)
        Assert.Equal(0, intDialogs)
    End Sub

    <Fact>
    Public Sub AddWithoutSeatTakesFirstFree()
        Add("Ann", "1A")
        Add("Bob")
        ' The form writes the seat it chose back into txtSeat, here 1B because 1A is taken.
        Assert.Equal("1B", frm.Controls("txtSeat").Text)
        Assert.Equal(" 1   X  X         ", Row(1))
        Assert.Equal("Passenger Count: 2", Count)
    End Sub

    <Fact>
    Public Sub AddToFullPlaneGoesOnWaitListOnce()
        FillPlane()
        Assert.Equal("10   X  X    X  X ", Row(10))
        Add("Zed")
        Add("Amy")
        ' ZED and p1 repeat a queued name and a seated name in a different case, and each add
        ' opens one dialog, 4 in all, while only Zed and Amy are queued.
        Add("ZED")
        Add("p1")
        Assert.Equal("1:Zed" & vbNewLine & "2:Amy" & vbNewLine, Waiting)
        Assert.Equal("Passenger Count: 40", Count)
        Assert.Equal(4, intDialogs)
    End Sub

    <Fact>
    Public Sub DeleteFreesSeat()
        Add("Ann")
        Add("Bob")
        ' The delete finds Ann even though the case differs.
        Delete("ANN")
        Assert.Equal(" 1      X         ", Row(1))
        Assert.Equal("Passenger Count: 1", Count)
    End Sub

    <Fact>
    Public Sub DeleteGivesSeatToFirstWaiting()
        FillPlane()
        Add("Zed")
        Add("Amy")
        Add("Kim")
        ' P2 held 1B, so Zed moves into it and the remaining waiting entries are numbered again
        ' from 1.
        Delete("P2")
        Assert.Equal("1:Amy" & vbNewLine & "2:Kim" & vbNewLine, Waiting)
        Assert.Equal("Passenger Count: 40", Count)
        Click("btnListPass")
        Assert.Contains(" 2  Zed                       1B   ", strDocument)
    End Sub

    <Fact>
    Public Sub ListShowsEverySeatAndWaitList()
        FillPlane()
        Delete("P40")
        Click("btnListPass")
        Assert.Equal(1, intDialogs)
        ' 41 non-empty lines are the header plus one line per seat, with no waiting lines while
        ' P40's seat is free.
        Dim strLines = strDocument.Split({vbNewLine}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(41, strLines.Length)
        Assert.Equal("#:  Passenger Name:          Seat:", strLines(0))
        Assert.Equal(" 1  P1                        1A   ", strLines(1))
        Assert.Equal("40  *** Available ***         10D  ", strLines(40))
        Add("Zed")
        Add("Amy")
        Add("Kim")
        Click("btnListPass")
        ' Zed takes the free seat 10D directly, and only the next two adds are queued, listed with
        ' a Waiting- prefix.
        Assert.Contains("40  Zed                       10D  ", strDocument)
        Assert.EndsWith("Waiting-1:Amy" & vbNewLine & "Waiting-2:Kim" & vbNewLine, strDocument)
    End Sub

    <Fact>
    Public Sub ResetEmptiesAll()
        FillPlane()
        Add("Zed")
        Click("btnResetAll")
        Assert.Equal(" 1                ", Row(1))
        Assert.Equal("Passenger Count: 0", Count)
        Assert.Equal("", Waiting)
        Add("Ann")
        ' After the reset, automatic seating starts again at 1A.
        Assert.Equal("1A", frm.Controls("txtSeat").Text)
    End Sub

    <Fact>
    Public Sub CloseEndsForm()
        Click("btnClose")
        Assert.True(frm.IsDisposed)
    End Sub

    ' Each rejected add shows one message box and changes nothing.
    <Theory>
    <InlineData("", "2A")>
    <InlineData("aNN", "2A")>
    <InlineData("Bob", "1234")>
    <InlineData("Bob", "XA")>
    <InlineData("Bob", "11A")>
    <InlineData("Bob", "0A")>
    <InlineData("Bob", "1E")>
    <InlineData("Bob", "1a")>
    Public Sub AddRejects(strName As String, strSeat As String)
        ' Seating Ann at 1A makes aNN a duplicate name and 1a an occupied seat; the other cases
        ' are an empty name, a seat that is too long, a non-numeric row, rows 11 and 0, and column
        ' E.
        Add("Ann", "1A")
        Add(strName, strSeat)
        Assert.Equal(1, intDialogs)
        Assert.Equal(" 1   X            ", Row(1))
        ' An empty row 2 shows that no rejected add placed Bob in 2A.
        Assert.Equal(" 2                ", Row(2))
        Assert.Equal("Passenger Count: 1", Count)
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("Bob")>
    Public Sub DeleteRejects(strName As String)
        Add("Ann")
        ' An empty name and a name that is not seated are each rejected with one dialog.
        Delete(strName)
        Assert.Equal(1, intDialogs)
        Assert.Equal(" 1   X            ", Row(1))
        Assert.Equal("Passenger Count: 1", Count)
    End Sub
End Class
