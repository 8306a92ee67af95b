' Declares an empty public class with no members or logic.
Option Explicit On 


Public Class RakuSrchURLGet

End Class
