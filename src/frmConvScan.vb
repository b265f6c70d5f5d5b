' PLACEHOLDER until the four-forms issue lands: replaced by the real form.
Public Class frmConvScan
    Inherits Form
End Class
