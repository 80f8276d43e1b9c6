Option Strict On
Option Explicit On


Namespace My
    
    Friend Class Application
    End Class
End Namespace
