' PLACEHOLDER until the four-forms issue lands: replaced by the real form.
Public Class diaFreqTable
    Inherits Form
End Class
