''' <summary>
''' Helpers shared by the Practice2 tests.
''' </summary>
Friend Module TestHelper

    Private Const AllMembers As Reflection.BindingFlags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static

    ''' <summary>Calls a (Private) method of pObj, such as a handler of FormMain.</summary>
    Function CallPrivate(pObj As Object, pName As String, ParamArray pArgs() As Object) As Object
        Return pObj.GetType().GetMethod(pName, AllMembers).Invoke(pObj, pArgs)
    End Function

    ''' <summary>FormMain's shared decoder, its databases open (as FormMain_Load leaves them).</summary>
    Function MainDecoder() As Practice2.CDecoderICTag
        Dim dec As Practice2.CDecoderICTag = GetType(Practice2.FormMain).GetField("mDecoder", AllMembers).GetValue(Nothing)
        If dec.DBConnectionLap.State <> ConnectionState.Open Then
            dec.DBOpen()
        End If
        Return dec
    End Function

    Function Scalar(pCon As System.Data.SQLite.SQLiteConnection, pSql As String, ParamArray pValues() As Object) As Object
        Using cmd As New System.Data.SQLite.SQLiteCommand(pSql, pCon)
            For i = 0 To pValues.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, pValues(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Waits up to 10 s for what another thread (the decoder's) does.</summary>
    Sub WaitFor(pDone As Func(Of Boolean), pWhat As String)
        Dim deadline As DateTime = Now.AddSeconds(10)
        While Not pDone()
            Assert.True(Now < deadline, "timed out waiting for " & pWhat)
            Threading.Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>The text of a MessageBox window (Mono's), "" for another window.</summary>
    Function MsgText(pForm As Form) As String
        Dim field As Reflection.FieldInfo = pForm.GetType().GetField("msgbox_text", AllMembers)
        Return If(field Is Nothing, "", CStr(field.GetValue(pForm)))
    End Function

    ''' <summary>
    ''' Answers every modal window (a MessageBox) with pAnswer from a timer, keeping its text.
    ''' Dispose the timer when done.
    ''' </summary>
    Function AnswerDialogs(pAnswer As DialogResult, pTexts As List(Of String)) As Timer
        Dim answered As New List(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x.Modal AndAlso Not answered.Contains(x)).ToList()
                    answered.Add(f)
                    pTexts.Add(If(f.GetType().GetField("msgbox_text", AllMembers) Is Nothing, f.Name, MsgText(f)))
                    f.DialogResult = pAnswer
                Next
            End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Passings of one session of pTPNo from decoder time pStart (ms): lap 0, then laps of
    ''' 32.000 30.500 31.000 29.800 33.000 s.
    ''' </summary>
    Function SessionPassings(pTPNo As Integer, pStart As Long) As String()
        Dim lines As New List(Of String)
        Dim passTime As Long = pStart
        For Each lapTime In {0, 32000, 30500, 31000, 29800, 33000}
            passTime += lapTime
            lines.Add("P," & pTPNo & "," & passTime & ",12,150")
        Next
        Return lines.ToArray()
    End Function

    ''' <summary>
    ''' The decoder stand-in (stubs/decoder/decoder_standin.py) on a pseudo-terminal at Port, fed
    ''' by Send. Dispose ends it.
    ''' </summary>
    Class DecoderStandIn
        Implements IDisposable

        Public ReadOnly Port As String = "/tmp/ttyDECtest" & Process.GetCurrentProcess().Id
        Private ReadOnly mProc As Process

        Sub New()
            Dim script As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(TestHelper).Assembly.Location), "..", "..", "stubs", "decoder", "decoder_standin.py")
            mProc = Process.Start(New ProcessStartInfo("python3", """" & script & """ --port " & Port) With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
            Assert.Equal("port " & Port, mProc.StandardOutput.ReadLine())
        End Sub

        Sub Send(ParamArray pLines() As String)
            For Each line In pLines
                mProc.StandardInput.WriteLine(line)
            Next
            mProc.StandardInput.Flush()
        End Sub

        Sub Dispose() Implements IDisposable.Dispose
            mProc.StandardInput.Close()
            mProc.WaitForExit(5000)
        End Sub
    End Class

End Module
