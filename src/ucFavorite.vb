''' <summary>
''' Lists the favorites stored in fv.dat as numbered rows, each a checkbox plus a label, and deletes
''' the rows whose boxes are checked. ucLoad builds the rows and the chk array that cmdDel_Click
''' reads. Deleting rewrites fv.dat, then clears and rebuilds the panel. Clicking lblChannel or
''' lblRemote hides the control and raises hideFavorite with "channel" or "remote".
''' </summary>
Public Class ucFavorite
    Private WithEvents lb As New clsLabel

    Public Event hideFavorite(ByVal x As String)
    Public Event removeFavorite()

    Private Sub ucFavorite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim tp As New ToolTip()
        tp.SetToolTip(cmdDel, "លុបប៉ុស្ត៏ចេញពីតារាងចូលចិត្ត")
    End Sub

    Private Sub lblChannel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblChannel.Click
        Me.Visible = False
        RaiseEvent hideFavorite("channel")
    End Sub

    Private Sub lblRemote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRemote.Click
        Me.Visible = False
        RaiseEvent hideFavorite("remote")

    End Sub
    ''' <summary>
    ''' Each line of fv.dat yields one row placed 30 pixels below the last, starting at top 10; the
    ''' checkbox keeps the whole line as myLabel so deletion can match it.
    ''' </summary>
    Public Sub ucLoad()
        Dim top As Integer = 10
        Dim i As Integer = 0
        Try

            Using SR As New System.IO.StreamReader("fv.dat")

                While Not SR.EndOfStream
                    Dim line As String = SR.ReadLine()
                    Dim box As New clsCheckbox
                    box.setControlInfo(5, top, Panel1)


                    box.myLabel = line
                    If i = 0 Then
                        ReDim chk(i)
                        chk(i) = box
                    Else
                        ReDim Preserve chk(i)
                        chk(i) = box

                    End If
                    i = i + 1

                    lb = New clsLabel
                    ' InStr is 1-based, so the ID keeps the trailing space, the next step cuts the
                    ' line just after that space, and Substring(2) drops two more characters. For
                    ' "3 - Foo" the ID is "3 ", the label is "Foo" and the shown text is "4 :
                    ' Foo".
                    lb.myIDincontrolArray = line.Substring(0, InStr(line, " "))
                    line = line.Substring(InStr(line, " "))
                    lb.myLabel = line.Substring(2)
                    ' A line with no space gives an empty ID, so the Integer conversion throws and
                    ' the empty catch stops loading at that row.
                    lb.setControlInfo(20, top, 250, 25, CType(Trim(lb.myIDincontrolArray), Integer) + 1 & " : " & lb.myLabel, Panel1)
                    top = top + 30
                End While
            End Using
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Relies on chk from the latest ucLoad, and matches checked boxes against whole raw lines of
    ''' the file.
    ''' </summary>
    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        Dim lines() As String
        Dim i As Integer
        Try
            Dim sr As New System.IO.StreamReader("fv.dat")
            Dim x As Integer = 0
            While Not sr.EndOfStream
                If x = 0 Then
                    ReDim lines(x)
                Else
                    ReDim Preserve lines(x)
                End If

                lines(x) = sr.ReadLine
                x = x + 1
            End While
            sr.Close()
        Catch ex As Exception

        End Try
        Try
            For x As Integer = 0 To UBound(chk)
                If chk(x).check = True Then
                    For z As Integer = 0 To UBound(lines)
                        If chk(x).myLabel = lines(z) Then
                            ' A file line that already reads "delete" is also dropped on rewrite.
                            lines(z) = "delete"
                        End If
                    Next
                End If
            Next
        Catch ex As Exception

        End Try
        Try

            Using sw As New System.IO.StreamWriter("fv.dat")
                For i = 0 To UBound(lines)
                    If lines(i) <> "delete" Then
                        sw.WriteLine(lines(i))
                    End If

                Next
            End Using
        Catch ex As Exception

        End Try
        Panel1.Controls.Clear()
        ucLoad()
    End Sub
    Public Sub clearControl()
        Panel1.Controls.Clear()


    End Sub

    Private Sub cmdDel_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDel.MouseHover

    End Sub

    Private Sub cmdDel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDel.MouseLeave

    End Sub
End Class
