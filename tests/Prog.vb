Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the form as the program does (New, then Show, so that Load runs) in the Russian culture,
''' with a Templates folder of its own, and reaches its controls and routines by name.
''' </summary>
Friend Class Prog
    Implements IDisposable

    Public Shared ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "vc-tests-" & Process.GetCurrentProcess().Id)
    Public Shared ReadOnly Settings As String = Path.Combine(Home, "vvv.lst")
    Public ReadOnly Form As VC.VentCalc12
    Const All As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>With fresh, the settings file is removed first, so the form starts as on a new desktop.</summary>
    Public Sub New(Optional ByVal fresh As Boolean = True)
        ' Mono reads the user's Templates folder from XDG_TEMPLATES_DIR where it is set.
        Environment.SetEnvironmentVariable("XDG_TEMPLATES_DIR", Home)
        Directory.CreateDirectory(Home)
        If fresh AndAlso File.Exists(Settings) Then File.Delete(Settings)
        Thread.CurrentThread.CurrentCulture = New CultureInfo("ru-RU")
        Form = New VC.VentCalc12()
        Form.Show()
    End Sub

    Public Function C(Of T)(ByVal name As String) As T
        Dim p = GetType(VC.VentCalc12).GetProperty(name, All)
        If p IsNot Nothing Then Return CType(p.GetValue(Form, Nothing), T)
        Return CType(GetType(VC.VentCalc12).GetField(name, All).GetValue(Form), T)
    End Function

    Public Function Ctl(ByVal name As String) As Control
        Return C(Of Control)(name)
    End Function

    Public Function Text(ByVal name As String) As String
        Return Ctl(name).Text
    End Function

    ''' <summary>Types into each named control, in order: name, text, name, text...</summary>
    Public Sub Type(ByVal ParamArray fields As String())
        For i = 0 To fields.Length - 1 Step 2
            Ctl(fields(i)).Text = fields(i + 1)
        Next
    End Sub

    Public Sub Click(ByVal name As String)
        C(Of Button)(name).PerformClick()
    End Sub

    ''' <summary>Raises one of a control's or timer's own events (OnClick, OnMouseEnter, OnKeyPress, OnTick...).</summary>
    Public Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        Dim m As MethodInfo = Nothing
        Dim t As System.Type = target.GetType()
        While m Is Nothing
            m = t.GetMethod(method, All Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        End While
        m.Invoke(target, New Object() {e})
    End Sub

    ''' <summary>Types one key into a control through its KeyPress handlers; True when the form let it through.</summary>
    Public Function Key(ByVal name As String, ByVal ch As Char) As Boolean
        Dim e As New KeyPressEventArgs(ch)
        Raise(Ctl(name), "OnKeyPress", e)
        If Not e.Handled AndAlso ch <> ChrW(8) AndAlso ch <> ChrW(13) Then
            Ctl(name).Text &= ch
        End If
        Return Not e.Handled
    End Function

    Public Function Calls(ByVal name As String, ParamArray args As Object()) As Object
        Return GetType(VC.VentCalc12).GetMethod(name, All).Invoke(Form, args)
    End Function

    Public Function Shown(ByVal name As String) As Boolean
        Return Ctl(name).Visible
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub
End Class
