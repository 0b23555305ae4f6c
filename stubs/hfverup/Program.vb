' Plain stand-in for hfverup.exe, the maker's updater that Form1_Load starts when the update
' server offers another version. It is not rebuilt: it only shows that it was started.
Imports System.Windows.Forms

Module Program
    Sub Main()
        MessageBox.Show("hfverup.exe (stand-in) was started.", "hfverup")
    End Sub
End Module
