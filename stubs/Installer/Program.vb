' STAND-IN for the update's installer, which can't be had here. The API server stand-in serves
' this program as its setup file, ZALBEDOR downloads it and starts it on Install. It installs
' nothing: it shows a window saying that it stands in for the installer and naming the file it
' was started as.
Module Program

    Sub Main()
        Dim window As New Form With {.Text = "Installer stand-in", .ClientSize = New Size(520, 110), .StartPosition = FormStartPosition.CenterScreen}
        window.Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
            .Text = "This program stands in for the update's installer, which can't be had here." & vbLf & "Started as: " & Application.ExecutablePath})
        Application.Run(window)
    End Sub
End Module
