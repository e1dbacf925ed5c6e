''' <summary>
''' Values shared by the program's forms.
''' </summary>
Module Globals
    ' The program's folder; the php folder with php.exe, ninja2.php and info.txt lies under it.
    Public NinjaFolder As String
    ' What ninja2.php printed during the last Create, shown by Messages.
    Public ConsoleOut As String
End Module
