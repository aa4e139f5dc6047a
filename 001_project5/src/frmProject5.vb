''' <summary>
''' Runs a seat-booking form for a cabin of 10 rows of 4 seats, A to D, and keeps an overflow
''' waiting list. Passenger names sit in a 1-based two-dimensional array, and waiting names sit in a
''' growing array that starts at index 1. On load, an optional command-line count pre-fills generic
''' passengers. The add, delete and reset handlers change the arrays and then call Display_Chart, so
''' the X grid and waiting list on screen match them. intPassengerTotal is a separate counter that
''' these handlers update themselves, and name matching ignores case.
''' </summary>
Public Class frmProject5

    ' 10 Rows of Seating, 4 Seats per row
    Private intPassengerTotal As Integer

    ''' <summary>
    ''' Used in two places: as the clamp for the command-line count, and as the threshold at which
    ''' new names go to the waiting list.
    ''' </summary>
    Private Const conPASSENGERMAX As Integer = 40
    ''' <summary>
    ''' Declared as (10, 4), so indices run 0..10 and 0..4, but only rows 1..10 and columns 1..4 are
    ''' used. An unassigned seat is Nothing, which the code's comparisons against "" treat as empty.
    ''' </summary>
    Private aryStrSeatingChart(10, 4) As String
    ''' <summary>
    ''' Element 0 is a placeholder, so waiting names occupy 1..UpperBound and the upper bound equals
    ''' the number of people waiting.
    ''' </summary>
    Private aryStrWaitingList() As String = {"Index 0 not used"}
    ''' <summary>
    ''' The check functions return this value on success; any other string is an error message meant
    ''' for MsgBox.
    ''' </summary>
    Private Const conOK As String = "Ok"

    Private Sub frmProject5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' load passengers from command line, display chart
        intPassengerTotal = LoadPassengers()
        If intPassengerTotal > 0 Then
            FillPassengers(intPassengerTotal)
        End If

        ' Runs even when no passengers were pre-filled, so the empty grid and the header still
        ' appear.
        Display_Chart()
    End Sub

    Private Sub FillPassengers(ByVal intNum As Integer)
        ' number of passengers is parameter
        'fill data structures
        Dim intI, intJ As Integer
        Dim intCount As Integer

        intCount = 0
        ' Fills row by row, A through D, naming seats Pass1, Pass2 and so on. The count is tested
        ' before each fill, so 0 fills nothing. For example, 6 fills 1A to 1D, then 2A and 2B.
        For intI = 1 To 10
            For intJ = 1 To 4
                If intCount = intNum Then
                    Exit Sub
                End If

                intCount += 1
                aryStrSeatingChart(intI, intJ) = "Pass" & intCount
            Next
        Next
    End Sub

    Private Function LoadPassengers() As Integer
        'Processes any commandline argument
        '(passenger count, max 40) and returns
        'the number of passengers to seat
        Dim strArg As String = Command()
        Dim intReturn As Integer = 0
        If strArg <> "" Then
            If IsNumeric(strArg) = False Then
                Return intReturn
            End If

            ' Int truncates, so an argument of "12.7" seats 12.
            intReturn = Int(strArg)
            ' A value below 0 or above 40 yields the maximum: "55" gives 40, and so does "-3".
            If intReturn < 0 Or intReturn > conPASSENGERMAX Then
                Return conPASSENGERMAX
            End If
        End If

        Return intReturn
    End Function

    Private Sub Display_Chart()
        'Displays the seating chart and the waiting list
        Dim intI As Integer
        Dim strLine As String
        Dim strFmt As String
        Dim strHeader As String
        Dim strSeatingChart As String

        ' Prints the row number right-aligned in 2 characters and each seat marker left-aligned in
        ' 2. The wider gap between B and C forms the aisle that the header matches.
        strFmt = "{0,2}   {1,-2} {2,-2}   {3,-2} {4,-2}"
        strHeader = "Row  A  B    C  D" & vbNewLine
        strSeatingChart = ""
        strSeatingChart &= strHeader
        For intI = 1 To 10
            strLine = String.Format(strFmt, intI, ConvertNameToX(aryStrSeatingChart(intI, 1)),
               ConvertNameToX(aryStrSeatingChart(intI, 2)), ConvertNameToX(aryStrSeatingChart(intI, 3)),
               ConvertNameToX(aryStrSeatingChart(intI, 4)))
            strSeatingChart &= strLine & vbNewLine
        Next

        txtSeating.Text = strSeatingChart
        lblPassCount.Text = "Passenger Count: " & intPassengerTotal

        strSeatingChart = ""
        ' Because of the index 0 placeholder, the upper bound is the waiting count. With only the
        ' placeholder it is 0 and the loop does not run.
        Dim intWaitTotal As Integer = aryStrWaitingList.GetUpperBound(0)
        For intI = 1 To intWaitTotal
            strSeatingChart &= intI & ":" & aryStrWaitingList(intI) & vbNewLine
        Next
        txtWaiting.Text = strSeatingChart
    End Sub

    Private Function ConvertNameToX(ByVal strName As String) As String
        '' returns blank if strName blank, otherwise X
        If strName Is Nothing Or strName = "" Then
            Return " "
        End If
        Return "X"
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

    Private Sub btnAddPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPass.Click
        ' Add passenger   checks: passenger exists in plane or waitlist, name not entered, plane full
        'seat already assigned, seat not valid, name not entered
        Dim intI, intJ As Integer
        Dim strMsg As String
        Dim strName As String
        Dim bolFound As Boolean

        If txtPassName.Text = "" Then
            MsgBox("Must enter Name.")
            Exit Sub
        End If
        ' name must be <= 25 chars
        If txtPassName.Text.Length > 25 Then
            strName = txtPassName.Text.Substring(0, 25)
        Else
            strName = txtPassName.Text
        End If
        ' if no room add to waiting list, unless already on plane
        If intPassengerTotal >= conPASSENGERMAX And CheckPassExists(strName) = conOK Then
            strMsg = AddToWaitList(strName)
            Display_Chart()
            MsgBox(strMsg)
            Exit Sub
        End If

        '' can't add someone if already on plane
        strMsg = CheckPassExists(strName)
        If strMsg <> conOK Then
            MsgBox(strMsg)
            Exit Sub
        End If
        ' if no input for seat assign first available seat
        If txtSeat.Text <> "" Then
            ' can only add if seat is available
            strMsg = CheckSeating(txtSeat.Text, intI, intJ)
            If strMsg <> conOK Then
                MsgBox(strMsg)
                Exit Sub
            End If
            ' OK add to plane
            aryStrSeatingChart(intI, intJ) = strName
            intPassengerTotal += 1
            Display_Chart()
            Exit Sub
        End If

        ' find first available seat
        For intI = 1 To 10
            For intJ = 1 To 4
                If aryStrSeatingChart(intI, intJ) = "" Then
                    aryStrSeatingChart(intI, intJ) = strName
                    txtSeat.Text = DetermineSeat(intI, intJ)
                    bolFound = True
                    Exit For
                End If
            Next
            If bolFound Then
                Exit For
            End If
        Next
        intPassengerTotal += 1
        Display_Chart()
    End Sub

    ''' <summary>
    ''' Joins the row number with the column letter: (3,4) gives "3D". A column outside 1..4 leaves
    ''' only the row digits.
    ''' </summary>
    Private Function DetermineSeat(ByVal intI As Integer, ByVal intJ As Integer) As String
        ' translate Row 1 seat 1 (1,1) to 1A
        Dim strSeat As String
        Dim strRow As String
        strRow = intI
        strSeat = ""
        Select Case intJ
            Case 1
                strSeat = "A"
            Case 2
                strSeat = "B"
            Case 3
                strSeat = "C"
            Case 4
                strSeat = "D"
        End Select
        Return strRow & strSeat
    End Function

    ''' <summary>
    ''' Accepts a one- or two-digit row followed by one letter, in either case. For example, "10b"
    ''' splits into row "10" and "B", giving (10,2). Returns conOK or a message. The ByRef outputs
    ''' are set only once both parts are valid, and an occupied seat still sets them but returns
    ''' "Seat already assigned."
    ''' </summary>
    Private Function CheckSeating(ByVal strIn As String, ByRef intI As Integer, ByRef intJ As Integer) As String
        ' Checks accuracy of Seating code. Translates Seat code from '1D' to (1,4)
        Dim intCnt As Integer
        Dim strRow As String
        Dim strSeatCode As String
        Dim intRow As Integer

        CheckSeating = conOK  ' default
        '' ignore case regarding letter
        If strIn.Length < 2 Or strIn.Length > 3 Then
            CheckSeating = "Invalid Seat code: '" & strIn & "'"
            Return CheckSeating
        End If
        If strIn.Length = 2 Then
            strRow = strIn.Substring(0, 1)
            strSeatCode = strIn.Substring(1).ToUpper
        Else
            strRow = strIn.Substring(0, 2)
            strSeatCode = strIn.Substring(2).ToUpper
        End If
        If IsNumeric(strRow) = False Then
            CheckSeating = "Invalid Row number: '" & strRow & "'"
            Return CheckSeating
        End If
        ' IsNumeric has passed, but a row such as "0" or "11" still needs the range test below.
        intRow = Int(strRow)
        If intRow < 1 Or intRow > 10 Then
            CheckSeating = "Invalid Row number: '" & intRow & "'"
            Return CheckSeating
        End If
        '' rows and columns are 1 based
        Select Case strSeatCode
            Case "A"
                intCnt = 1
            Case "B"
                intCnt = 2
            Case "C"
                intCnt = 3
            Case "D"
                intCnt = 4
            Case Else
                CheckSeating = "Invalid Seat ID: '" & strSeatCode & "'"
                Return CheckSeating
        End Select
        intI = intRow
        intJ = intCnt
        If aryStrSeatingChart(intI, intJ) <> "" Then
            CheckSeating = "Seat already assigned."
        End If
        Return CheckSeating
    End Function

    ''' <summary>
    ''' Scans existing waiting names ignoring case. If the name is new, it grows the array by one
    ''' with ReDim Preserve, which keeps the placeholder and the earlier names. Two waiting names
    ''' give an upper bound of 2, which becomes 3.
    ''' </summary>
    Private Function AddToWaitList(ByVal strName As String) As String
        ' add name to waitlist
        Dim intI As Integer
        Dim strMsg As String
        strMsg = "Passenger added to waitlist"
        Dim intWaitTotal As Integer = aryStrWaitingList.GetUpperBound(0)
        For intI = 1 To intWaitTotal
            '' ignore case
            If aryStrWaitingList(intI).ToUpper = strName.ToUpper Then
                strMsg = "Passenger already on waitlist."
                Return strMsg
            End If
        Next

        intWaitTotal += 1
        ReDim Preserve aryStrWaitingList(intWaitTotal)
        aryStrWaitingList(intWaitTotal) = strName
        Return strMsg
    End Function

    ''' <summary>
    ''' Returns conOK when the name is in no seat, otherwise a message. Only the chart is searched,
    ''' not the waiting list. Empty seats are skipped before ToUpper is called on the stored value.
    ''' </summary>
    Private Function CheckPassExists(ByVal strName As String) As String
        Dim intI As Integer
        Dim intJ As Integer
        CheckPassExists = conOK
        For intI = 1 To 10
            For intJ = 1 To 4
                If aryStrSeatingChart(intI, intJ) <> "" Then
                    '' ignore case
                    If aryStrSeatingChart(intI, intJ).ToUpper = strName.ToUpper Then
                        CheckPassExists = "Passenger already Seated."
                        Return CheckPassExists
                    End If
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' When anyone is waiting, the freed seat goes straight to the first waiting name and the
    ''' passenger count stays the same, because the seat is still occupied.
    ''' </summary>
    Private Sub btnDeletePass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePass.Click
        '' Remove passenger from plane, assign name from waitlist
        Dim bolFound As Boolean
        Dim intI As Integer
        Dim intJ As Integer
        Dim intK As Integer
        Dim intWaitLength As Integer
        ' names are stored cut to 25 chars when added
        Dim strName As String = Strings.Left(txtPassName.Text, 25)
        ' Rejects a blank name, or one that CheckPassExists reports as not seated, so the search
        ' below always finds a match.
        If txtPassName.Text = "" Or CheckPassExists(strName) = conOK Then
            MsgBox("Must enter Name or Name is not on the plane.")
            Exit Sub
        End If
        For intI = 1 To 10
            For intJ = 1 To 4
                If aryStrSeatingChart(intI, intJ) <> "" Then
                    If aryStrSeatingChart(intI, intJ).ToUpper = strName.ToUpper Then
                        '' found name, remove and assign seat to waitlist passenger (first not waiting name)
                        If aryStrWaitingList.Length > 1 Then
                            ' take first name
                            '' index is previous to adding name to waitlist
                            intWaitLength = aryStrWaitingList.Length
                            aryStrSeatingChart(intI, intJ) = aryStrWaitingList(1)
                            '' reset list do not increment passenger count
                            For intK = 1 To intWaitLength - 1
                                If Not (intK + 1 > intWaitLength - 1) Then
                                    aryStrWaitingList(intK) = aryStrWaitingList(intK + 1)
                                End If
                            Next
                            ' decrement WaitList
                            ReDim Preserve aryStrWaitingList(0 To (intWaitLength - 2))
                        Else
                            '' no waiting passengers remove seat, decrement passCount
                            aryStrSeatingChart(intI, intJ) = ""
                            ' The count drops only on this path, where the seat is actually left
                            ' empty.
                            intPassengerTotal -= 1
                        End If
                        bolFound = True
                        Exit For
                    End If
                End If
            Next
            If bolFound Then
                Exit For
            End If
        Next

        Display_Chart()
    End Sub

    ''' <summary>
    ''' Lists all 40 seats numbered 1 to 40, each with its name or "*** Available ***", followed by
    ''' the waiting list. The report is shown modally in frmDisplay.
    ''' </summary>
    Private Sub btnListPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListPass.Click
        ' Lists passengers in seating chart and waiting list
        Dim strMsg As String
        Dim intI As Integer
        Dim intJ As Integer
        Dim strFmt As String
        Dim intCnt As Integer
        Dim frmDisp As New frmDisplay()
        ' The number is right-aligned in 2 characters, the name is left-aligned in 25 to match the
        ' truncation on add, and the seat code takes 5.
        strFmt = "{0,2}  {1,-25} {2,-5}"
        intCnt = 0
        strMsg = ""
        strMsg &= "#:  Passenger Name:          Seat:" & vbNewLine
        For intI = 1 To 10
            For intJ = 1 To 4
                intCnt += 1
                If aryStrSeatingChart(intI, intJ) <> "" Then
                    strMsg &= String.Format(strFmt, intCnt, aryStrSeatingChart(intI, intJ), DetermineSeat(intI, intJ)) & vbNewLine
                Else
                    strMsg &= String.Format(strFmt, intCnt, "*** Available ***", DetermineSeat(intI, intJ)) & vbNewLine
                End If
            Next
        Next

        ' Length minus 1 equals the upper bound, which is the number of waiting names.
        Dim intWaitTotal As Integer = aryStrWaitingList.Length - 1
        For intI = 1 To intWaitTotal
            strMsg &= "Waiting-" & intI & ":" & aryStrWaitingList(intI) & vbNewLine
        Next

        frmDisp.txtDocument.Text = strMsg
        ' Puts the caret at the start so the report opens at its top line.
        frmDisp.txtDocument.SelectionStart = 0
        frmDisp.ShowDialog()
    End Sub

    Private Sub btnResetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAll.Click
        ' ReDim without Preserve clears every seat to Nothing.
        ReDim aryStrSeatingChart(10, 4)
        ' Shrinks the list to index 0 alone, keeping the placeholder so waiting names still start
        ' at 1.
        ReDim Preserve aryStrWaitingList(0)
        intPassengerTotal = 0
        Display_Chart()
    End Sub
End Class
