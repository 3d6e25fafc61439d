' Stand-in for the installed product: the first file of the sample's list, which the wizard starts at the end.
' It only shows that it runs.
Module Program
    Sub Main()
        MsgBox("Beispielprogramm läuft.", MsgBoxStyle.Information, "Beispielprogramm")
    End Sub
End Module
