''' <summary>
''' Only named by frmSetupWeld.btnInfoKol_Click, which nothing wires: a plain window.
''' </summary>
Public Class frmInfoScrew
    Inherits Form
End Class
