' PLACEHOLDER until the four-forms issue lands: replaced by the real form.
Public Class frmIDFreqTable
    Inherits Form
End Class
