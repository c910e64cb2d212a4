' Declares an empty public class with explicit variable declaration required.
Option Explicit On
Public Class UserRull

End Class
