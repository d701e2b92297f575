' Stand-in for the Horizon game client (a host program that isn't here):
' it only shows that the launcher's PLAY button started it.
Module HorizonClient
    Sub Main()
        System.Windows.Forms.MessageBox.Show("Horizon game client started.", "HorizonClient")
    End Sub
End Module
