''' <summary>
''' Shown while ninja2.php makes the patch.
''' </summary>
Public Class frmWait

End Class
