' Plays the caller of BellaVex's dialogs: opens each one in turn. Start it from the repository's root.
Module Program
    Sub Main()
        For Each dialog As System.Windows.Forms.Form In {New BellaVex.aboutus(), New BellaVex.addcountry(), New BellaVex.addgenere(), New BellaVex.addfavorites()}
            dialog.ShowDialog()
            dialog.Dispose()
        Next
    End Sub
End Module
