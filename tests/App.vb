Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once, as its start does (My.Application.Run, on a thread of its own), and
''' runs each test's steps on that thread, where the program's default form instances live.
''' </summary>
Module App
    Private mainForm As Form

    ' The program's default form instances; read them only inside Run's steps.
    ReadOnly Property Forms As Global.MelraTia.My.MyProject.MyForms
        Get
            Return Global.MelraTia.My.MyProject.Forms
        End Get
    End Property

    Function Run(Of T)(ByVal steps As Func(Of T)) As T
        If mainForm Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim ui As New Thread(Sub()
                                     AddHandler Application.Idle, Sub() ready.Set()
                                     Global.MelraTia.My.MyProject.Application.Run(New String() {})
                                 End Sub)
            ui.IsBackground = True
            ui.SetApartmentState(ApartmentState.STA)
            ui.Start()
            ready.WaitOne()
            mainForm = Application.OpenForms(0)
        End If
        Return CType(mainForm.Invoke(steps), T)
    End Function

    ' The serial port on which start.sh serves the device stand-in.
    ReadOnly Property StandInPort As String
        Get
            Return Environment.GetEnvironmentVariable("MELRATIA_PORT")
        End Get
    End Property

    ' Sends a framed command to the stand-in through the program's serial layer, addressed to the
    ' ID that it answers IR* with, and returns the reply.
    Function Device(ByVal cmd As String) As String
        Dim serial = Forms.serialComm
        Dim id As Short = CShort("&H" & Mid(serial.sendCommand("IR*"), 3, 2))
        Return serial.sendCommand(serial.appendFCS(id, cmd))
    End Function

    ' Raises a control's event as the user's key or mouse would, through its On<event> method.
    Sub Raise(ByVal target As Control, ByVal onEvent As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

    ' Runs the steps on a line that loses every frame holding cmd on its way to the device, so that
    ' the device does not answer it.
    Sub LoseFrames(ByVal cmd As String, ByVal steps As Action)
        Dim port = Forms.serialComm.SerialPort1
        Dim intact = port.Encoding
        port.Encoding = New LossyLine With {.Lost = cmd}
        Try
            steps()
        Finally
            port.Encoding = intact
        End Try
    End Sub

    Private Class LossyLine
        Inherits System.Text.ASCIIEncoding
        Public Lost As String

        Public Overrides Function GetBytes(ByVal s As String) As Byte()
            If InStr(s, Lost) > 0 Then Return New Byte() {}
            Return MyBase.GetBytes(s)
        End Function
    End Class

    ' Runs the steps and answers the message box that they show, as the user does with a button.
    Sub Answer(ByVal button As DialogResult, ByVal steps As Action)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In New ArrayList(Application.OpenForms)
                                       If box.Modal Then box.DialogResult = button
                                   Next
                               End Sub
        timer.Start()
        steps()
        timer.Dispose()
    End Sub

    Sub Run(ByVal steps As Action)
        Run(Function() As Object
                steps()
                Return Nothing
            End Function)
    End Sub
End Module
