' PLACEHOLDER until the four-forms issue lands: replaced by the real form.
Public Class frmReadOnlyHidden
    Inherits Form
End Class
