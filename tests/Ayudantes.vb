' Helpers of the tests: a fresh Configuracion.mdb from the shipped schema, private handlers called
' by name, a watcher that acts on forms as they open, and the SMTP server that receives the mail.
Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ayudantes
    ''' <summary>Makes Configuracion.mdb beside the runner from the schema, then adds each row:
    ''' a table name followed by its values, in column order.</summary>
    Sub NuevaBase(ParamArray filas()() As Object)
        Dim ruta As String = Path.Combine(Application.StartupPath, "Configuracion.mdb")
        File.Delete(ruta)
        Using cn As New SqliteConnection("Data Source=" & ruta)
            cn.Open()
            Call New SqliteCommand(File.ReadAllText(Path.Combine(Application.StartupPath, "Configuracion.sql")), cn).ExecuteNonQuery()
            For Each registro In filas
                Dim cmd As New SqliteCommand("insert into " & registro(0) & " values (" & String.Join(",", Enumerable.Repeat("?", registro.Length - 1)) & ")", cn)
                For Each valor In registro.Skip(1)
                    cmd.Parameters.Add(New SqliteParameter With {.Value = valor})
                Next
                cmd.ExecuteNonQuery()
            Next
        End Using
    End Sub

    Function Fila(ParamArray valores() As Object) As Object()
        Return valores
    End Function

    Function Consultar(sql As String) As DataTable
        Dim tabla As New DataTable
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(Application.StartupPath, "Configuracion.mdb"))
            Call New SqliteDataAdapter(sql, cn).Fill(tabla)
        End Using
        Return tabla
    End Function

    ''' <summary>Calls a method that the form keeps private; a handler gets (Nothing, EventArgs.Empty).</summary>
    Function Llamar(objeto As Object, metodo As String, ParamArray args() As Object) As Object
        Dim m As MethodInfo = objeto.GetType.GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If args.Length = 0 And m.GetParameters.Length = 2 Then args = {Nothing, EventArgs.Empty}
        Return m.Invoke(objeto, args)
    End Function

    Function Campo(objeto As Object, nombre As String) As Object
        Return objeto.GetType.GetField(nombre, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(objeto)
    End Function

    ''' <summary>Every 100 ms, hands each form that has opened since to accion, once; the modal
    ''' loops of the code under test run it.</summary>
    Function Vigilar(accion As Action(Of Form)) As Timer
        Dim vistos As New HashSet(Of Form)
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If f.Visible AndAlso vistos.Add(f) Then accion(f)
                                   Next
                               End Sub
        reloj.Start()
        Return reloj
    End Function

    ''' <summary>The start as the program makes it; the licence check refuses when the window is
    ''' shown, so the form given back is closed by the end of the test.</summary>
    Function Principal() As Emails.frmPrincipal
        Return Emails.Inicio.Preparar()
    End Function

    Sub Cerrar(principal As Emails.frmPrincipal)
        Llamar(principal, "cmd_Salir_Click")
        Application.DoEvents()
    End Sub

    ''' <summary>Debian's aiosmtpd on the configured port; Recibido holds what it printed.</summary>
    Class ServidorSmtp
        Implements IDisposable
        Private ReadOnly proceso As Process
        Private ReadOnly salida As New Text.StringBuilder

        Sub New()
            proceso = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-u -m aiosmtpd -n -l 127.0.0.1:2525") With {
                                    .UseShellExecute = False, .RedirectStandardOutput = True})
            AddHandler proceso.OutputDataReceived, Sub(s, e)
                                                       SyncLock salida
                                                           salida.AppendLine(e.Data)
                                                       End SyncLock
                                                   End Sub
            proceso.BeginOutputReadLine()
            Threading.Thread.Sleep(1500)
        End Sub

        ReadOnly Property Recibido As String
            Get
                Threading.Thread.Sleep(300)
                SyncLock salida
                    Return salida.ToString
                End SyncLock
            End Get
        End Property

        Sub Dispose() Implements IDisposable.Dispose
            proceso.Kill()
            proceso.WaitForExit()
        End Sub
    End Class
End Module
