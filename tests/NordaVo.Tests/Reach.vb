Imports System.Reflection
Imports NordaVo

''' <summary>
''' The program's Private and Friend members (fields, designer WithEvents properties, methods) of
''' any object, reached through reflection.
''' </summary>
Friend Module Reach

    Friend Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic

    Function Member(ByVal O As Object, ByVal Name As String) As Object
        Dim P As PropertyInfo = O.GetType().GetProperty(Name, Flags)
        If P IsNot Nothing Then Return P.GetValue(O, Nothing)
        Return O.GetType().GetField(Name, Flags).GetValue(O)
    End Function

    ' The MainForm instance the program's forms use (My.Forms.MainForm).
    Function DefaultMainForm() As MainForm
        Dim Forms As Object = GetType(MainForm).Assembly.GetType("NordaVo.My.MyProject").GetProperty("Forms", Flags).GetValue(Nothing, Nothing)
        Return CType(Member(Forms, "MainForm"), MainForm)
    End Function

    Function Run(ByVal O As Object, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        Return O.GetType().GetMethod(Name, Flags).Invoke(O, Args)
    End Function

End Module
