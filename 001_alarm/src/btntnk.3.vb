Option Strict Off
Option Explicit On
Partial Public Class btntnk
    Inherits System.Windows.Forms.Form
End Class
