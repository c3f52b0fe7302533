''' <summary>
''' A user control that shows a bandwidth label with up and down arrow buttons for stepping through
''' rows of the table returned by getChannel for _currentPlayChannel. Column 0 of each row is
''' matched against the ID given to ucLoad, and column 1 is the text shown in Label1. The arrow
''' handlers find the current row by that text, move one row toward index 0 (up) or toward the end
''' (down), and then pass the new text to doPlayCombo on each cmd entry whose myChannel equals
''' _currentPlayChannel. At either end, cmdUp or cmdDown is hidden and cmdUp2 or cmdDown2 is shown
''' in its place, and _highest or _lowest records it.
''' </summary>
Public Class ucCombobox


    ''' <summary>
    ''' Setting this changes only the label. The arrows then look for that text in column 1, and if
    ''' it is absent, no row moves but the replay loop still sends the unchanged text.
    ''' </summary>
    Public Property bandwidtd() As String
        Get
            Return Me.Label1.Text
        End Get
        Set(ByVal Value As String)
            Me.Label1.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Refilled from getChannel on every ucLoad and arrow click, so each step uses the current
    ''' channel's rows.
    ''' </summary>
    Dim ds As New DataSet

    Private Sub ucCombobox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each arrow gets its own ToolTip instance.
        Dim t1 As New ToolTip
        t1.SetToolTip(cmdUp, "Bandwidth ខ្ពស់ជាងនេះ")
        t1 = New ToolTip
        t1.SetToolTip(cmdDown, "Bandwidth ទាបជាងនេះ")

    End Sub
    Private j As Integer
    ''' <summary>
    ''' Shows the row whose column 0 equals bID, with index 0 the highest bandwidth and the last row
    ''' the lowest; if nothing matches, the label stays unchanged and both arrows remain visible.
    ''' </summary>
    Public Sub ucLoad(ByVal bID As String)
        Dim j As Integer
        ' Resets the arrows so that a previous end state does not carry over before the search.
        Me.cmdDown2.Visible = False
        Me.cmdUp2.Visible = False
        Me.cmdUp.Visible = True
        Me.cmdDown.Visible = True
        Try
            ds = getChannel(_currentPlayChannel)
            For j = 0 To ds.Tables(0).Rows.Count - 1
                If bID = ds.Tables(0).Rows(j).Item(0).ToString Then
                    Me.Label1.Text = ds.Tables(0).Rows(j).Item(1).ToString
                    ' With a one-row table, both this branch and the j = 0 branch run, so both
                    ' arrows are swapped out.
                    If j = ds.Tables(0).Rows.Count - 1 Then
                        _lowest = True
                        Me.cmdDown.Visible = False
                        Me.cmdDown1.Visible = False
                        Me.cmdDown2.Visible = True
                    End If
                    If j = 0 Then
                        _highest = True
                        Me.cmdUp.Visible = False
                        Me.cmdUp1.Visible = False
                        Me.cmdUp2.Visible = True
                    End If
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click
        Dim j, i As Integer
        Try
            ds = getChannel(_currentPlayChannel)
            For j = 0 To ds.Tables(0).Rows.Count - 1
                ' The current row is found by its displayed text in column 1, so the first row
                ' with that text wins.
                If Me.Label1.Text = ds.Tables(0).Rows(j).Item(1).ToString Then
                    If j = ds.Tables(0).Rows.Count - 1 Then
                        ' Already at the last row: Exit Sub also skips the replay loop.
                        Exit Sub
                    End If
                    Label1.Text = ds.Tables(0).Rows(j + 1).Item(1).ToString
                    Me.cmdUp.Visible = True
                    Me.cmdUp1.Visible = False
                    Me.cmdUp2.Visible = False
                    _highest = False
                    ' With rows A, B, C and label B: j = 1, the label becomes C, and 2 = Count -
                    ' 1, so the down arrow is swapped out.
                    If j + 1 = ds.Tables(0).Rows.Count - 1 Then
                        Me.cmdDown2.Visible = True
                        Me.cmdDown.Visible = False
                        Me.cmdDown1.Visible = False
                        _lowest = True
                    End If
                    Exit For
                End If
            Next
            ' This also runs when no row matched, replaying the unchanged label.
            For i = 0 To UBound(cmd)
                If _currentPlayChannel = cmd(i).myChannel Then cmd(i).doPlayCombo(Label1.Text)
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmdUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUp.Click
        Dim j, i As Integer
        Try
            ds = getChannel(_currentPlayChannel)
            For j = 0 To ds.Tables(0).Rows.Count - 1
                If Me.Label1.Text = ds.Tables(0).Rows(j).Item(1).ToString Then
                    If j = 0 Then
                        ' Already at row 0: leaving here skips the replay loop.
                        Exit Sub
                    End If

                    Me.Label1.Text = ds.Tables(0).Rows(j - 1).Item(1).ToString
                    Me.cmdDown.Visible = True
                    Me.cmdDown1.Visible = False
                    Me.cmdDown2.Visible = False
                    _lowest = False
                    If j - 1 = 0 Then
                        Me.cmdUp2.Visible = True
                        Me.cmdUp.Visible = False
                        Me.cmdUp1.Visible = False
                        _highest = True
                    End If
                    Exit For
                End If
            Next
            For i = 0 To UBound(cmd)
                If _currentPlayChannel = cmd(i).myChannel Then cmd(i).doPlayCombo(Me.Label1.Text)
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmdDown_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDown.MouseHover
    End Sub

    Private Sub cmdDown1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDown1.MouseLeave

    End Sub

    Private Sub cmdUp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUp.MouseHover
    End Sub

    Private Sub cmdUp1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUp1.MouseLeave
    End Sub

    Private _lowest As Boolean
    Private _highest As Boolean
    ''' <summary>
    ''' This and lowest only swap button visibility. They leave the label and the _highest and
    ''' _lowest flags untouched.
    ''' </summary>
    Public Sub highest()
        cmdUp2.Visible = True
        cmdUp1.Visible = False
        cmdUp.Visible = False
    End Sub
    Public Sub lowest()
        cmdDown2.Visible = True
        cmdDown1.Visible = False
        cmdDown.Visible = False
    End Sub
End Class
