Option Explicit On
Option Strict On
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

End Class
