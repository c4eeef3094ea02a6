Public Class frmValreRiaAlert

End Class
