Imports System.Reflection
Imports System.Threading
Imports PRMN000100.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's steps on one UI thread, where the program's default form instances live, and
''' answers the modal windows that the steps open.
''' </summary>
Friend Module Ui

    Friend Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     Finally
                                         For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                             open.Dispose()
                                         Next
                                     End Try
                                 End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        If Not worker.Join(120000) Then Throw New TimeoutException("the UI steps did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>Shows the main menu as the program does, in the language of the given locale.</summary>
    Friend Function StartMainMenu(ByVal lang As String) As Main_Menu
        Environment.SetEnvironmentVariable("LANG", lang)
        MyProject.Forms.Main_Menu.Show()
        Application.DoEvents()
        Return MyProject.Forms.Main_Menu
    End Function

    ''' <summary>Main menu, then Standard Type: the selection screen as the user first sees it.</summary>
    Friend Function OpenSelection(ByVal lang As String) As SelectForm
        StartMainMenu(lang).MenuBTN01.PerformClick()
        Application.DoEvents()
        Return MyProject.Forms.SelectForm
    End Function

    ''' <summary>Types the text into the number box and presses Enter, as a user enters a condition.</summary>
    Friend Sub Typing(ByVal box As NumericUpDown, ByVal text As String)
        box.Focus()
        box.Controls.OfType(Of TextBox).First().Text = text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box.FindForm(), {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>Runs the action and hands each modal window it opens to the answer, which closes it.</summary>
    Friend Sub Answering(ByVal action As Action, ByVal answer As Action(Of Form))
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim timer As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not known.Contains(open) AndAlso open.Modal Then
                                           known.Add(open)
                                           answer(open)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>The texts of the message boxes that the action shows, each closed with OK.</summary>
    Friend Function Messages(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Answering(action, Sub(box)
                              seen.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                              box.Close()
                          End Sub)
        Return seen
    End Function

    ''' <summary>Runs the action and answers the file dialog it opens with the given path.</summary>
    Friend Sub ChoosingFile(ByVal action As Action, ByVal path As String)
        Answering(action, Sub(dialog)
                              dialog.Controls.OfType(Of ComboBox).First(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle <> ComboBoxStyle.DropDownList).Text = path
                              dialog.AcceptButton.PerformClick()
                          End Sub)
    End Sub
End Module
