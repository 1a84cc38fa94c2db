<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the program's temp files, and a way to answer the modal windows that a
''' job opens (message boxes, dialogs) from a timer, as a person would.
''' </summary>
Module Ayudante
    Public ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "sysconfigurator")

    ''' <summary>Empties the working folder and the language and session files; idioma, when
    ''' given, is written to LangSPPC.tmp.</summary>
    Sub Limpiar(Optional idioma As String = Nothing)
        If Directory.Exists(Carpeta) Then Directory.Delete(Carpeta, True)
        Directory.CreateDirectory(Carpeta)
        For Each nombre In {"LangSPPC.tmp", "sesc.tmp", "hx2skf9jh.tmp", "hx2zkf9jh.tmp"}
            File.Delete(Temp(nombre))
        Next
        If idioma IsNot Nothing Then File.WriteAllText(Temp("LangSPPC.tmp"), idioma & vbCrLf)
    End Sub

    Function Temp(nombre As String) As String
        Return Path.Combine(Path.GetTempPath(), nombre)
    End Function

    Function Tmp(nombre As String) As String
        Return Path.Combine(Carpeta, nombre)
    End Function

    Sub Escribir(nombre As String, ParamArray lineas As String())
        File.WriteAllLines(Tmp(nombre), lineas)
    End Sub

    Function Leer(nombre As String) As String
        Return File.ReadAllText(Tmp(nombre))
    End Function

    ''' <summary>
    ''' Runs accion; each window that shows meanwhile is handed once to responder, which answers
    ''' it (posted to the window, so a responder may open further modal windows). Returns the
    ''' windows seen, in order.
    ''' </summary>
    Function ConVentanas(accion As Action, responder As Action(Of Form)) As List(Of Form)
        Dim vistas As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim orden As New List(Of Form)
        Dim reloj As New Timer With {.Interval = 30}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Visible AndAlso vistas.Add(f) Then
                                           orden.Add(f)
                                           Dim ventana = f
                                           f.BeginInvoke(New MethodInvoker(Sub() responder(ventana)))
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
            reloj.Dispose()
        End Try
        Return orden
    End Function

    ''' <summary>Answers a message box with its first button (OK or Yes), a folder window with OK
    ''' (its SelectedPath set beforehand), and closes any other window.</summary>
    Sub Aceptar(f As Form)
        If EsMensaje(f) Then
            f.Controls.OfType(Of Button)().First().PerformClick()
        ElseIf f.Text = "Browse For Folder" Then
            f.DialogResult = DialogResult.OK
        Else
            f.Close()
        End If
    End Sub

    Function EsMensaje(f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    ''' <summary>The text of a message box, read from Mono's own form.</summary>
    Function TextoMensaje(f As Form) As String
        Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return CStr(campo.GetValue(f))
    End Function

    ''' <summary>Shows a form without a modal loop, so its Load runs and its controls can be driven.</summary>
    Function Abrir(Of T As Form)(f As T) As T
        f.Show()
        Application.DoEvents()
        Return f
    End Function
End Module

Module Hilos
    ''' <summary>
    ''' Runs cuerpo on a thread of its own, for jobs that end in Application.Exit: the exit then
    ''' ends only that thread's windows and message loop.
    ''' </summary>
    Sub EnHilo(cuerpo As Action)
        Dim fallo As Exception = Nothing
        Dim hilo As New Threading.Thread(Sub()
                                             Try
                                                 cuerpo()
                                             Catch ex As Exception
                                                 fallo = ex
                                             End Try
                                         End Sub)
        hilo.SetApartmentState(Threading.ApartmentState.STA)
        hilo.Start()
        hilo.Join()
        If fallo IsNot Nothing Then Throw New Exception(fallo.Message, fallo)
    End Sub

    ''' <summary>Pumps messages until hecho holds or ten seconds pass.</summary>
    Sub Esperar(hecho As Func(Of Boolean))
        Dim fin = DateTime.Now.AddSeconds(10)
        Do Until hecho() OrElse DateTime.Now > fin
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
End Module

Module Controles
    ''' <summary>A control of f by its name, for dialogs that share control names (Radares,
    ''' Radares31).</summary>
    Function C(Of T As Control)(f As Form, nombre As String) As T
        Return CType(f.Controls.Find(nombre, True).Single(), T)
    End Function

    ''' <summary>Picks an item as a user does: the list has the focus while it changes.</summary>
    Sub Elegir(lista As ComboBox, indice As Integer)
        lista.Focus()
        Application.DoEvents()
        lista.SelectedIndex = indice
    End Sub
End Module
