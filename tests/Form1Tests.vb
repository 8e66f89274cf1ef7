Imports System.IO
Imports Text_File_Comparator
Imports Xunit

' Mono's Windows Forms crashes when two tests build forms on two threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    Private Shared Function TempFile(ByVal text As String) As String
        Dim path As String = System.IO.Path.GetTempFileName()
        File.WriteAllText(path, text)
        Return path
    End Function

    ''' <summary>
    ''' Shows the form so its controls exist, fills both path boxes, clicks Compare, and returns the
    ''' output text before the Using block disposes the form.
    ''' </summary>
    Private Shared Function Compare(ByVal path1 As String, ByVal path2 As String) As String
        Using form As New Form1()
            form.Show()
            form.Controls("tbBrowse1").Text = path1
            form.Controls("tbBrowse2").Text = path2
            CType(form.Controls("bCompare"), Button).PerformClick()
            Return form.Controls("tbOut").Text
        End Using
    End Function

    <Fact>
    Public Sub Start_ProgramKeepsRunningWithItsWindow()
        ' The assembly path is wrapped in quotes so a path containing spaces reaches mono as a
        ' single argument.
        Using program As Process = Process.Start("mono", """" & GetType(Form1).Assembly.Location & """")
            ' WaitForExit returns False if the process is still running after 4 seconds, which
            ' counts as the window staying open; the process is then killed so it does not outlive
            ' the test.
            Assert.False(program.WaitForExit(4000))
            program.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub Browse2_PutsChosenPathIntoItsOwnBox()
        Dim chosen As String = TempFile("x")
        Dim dialogTitle As String = Nothing
        ' Clicking Browse opens a modal dialog and PerformClick does not return until it closes,
        ' so this timer drives the dialog from inside its message loop every 200 ms.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms
                                       ' Any open form other than Form1 is taken to be the file
                                       ' dialog; stopping the timer first ensures the dialog is
                                       ' handled only once.
                                       If TypeOf dialog Is Form1 Then Continue For
                                       timer.Stop()
                                       dialogTitle = dialog.Text
                                       For Each box As Control In Descendants(dialog)
                                           ' Puts the chosen path into the empty combo box of the
                                           ' dialog.
                                           If TypeOf box Is ComboBox AndAlso box.Text = "" Then box.Text = chosen
                                       Next
                                       For Each button As Control In Descendants(dialog)
                                           ' The mnemonic marker is stripped so a caption such as
                                           ' "&Open" still matches.
                                           If TypeOf button Is Button AndAlso button.Text.Replace("&", "") = "Open" Then CType(button, Button).PerformClick()
                                       Next
                                       Exit For
                                   Next
                               End Sub
        Using form As New Form1()
            form.Show()
            timer.Start()
            CType(form.Controls("bBrowse2"), Button).PerformClick()
            timer.Dispose()
            Assert.Equal("Select a Text File", dialogTitle)
            Assert.Equal(chosen, form.Controls("tbBrowse2").Text)
            ' Checks that the first box is left empty, so the second Browse button fills only its
            ' own box.
            Assert.Equal("", form.Controls("tbBrowse1").Text)
        End Using
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first, yielding each parent before its children.
    ''' </summary>
    Private Shared Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandchild As Control In Descendants(child)
                Yield grandchild
            Next
        Next
    End Function

    <Fact>
    Public Sub Compare_ListsEachDifferingLineAndTheTotal()
        Dim output As String = Compare(TempFile("alpha" & vbLf & "beta" & vbLf & "gamma" & vbLf & "delta" & vbLf),
                                       TempFile("alpha" & vbLf & "betb" & vbLf & "gamma" & vbLf & "deXta" & vbLf))
        Assert.Equal("     Line Number: 2" & vbCrLf & "beta" & vbCrLf & "betb" & vbCrLf & "differences:@3:(a|b) " & vbCrLf & "******" & vbCrLf &
                     "     Line Number: 4" & vbCrLf & "delta" & vbCrLf & "deXta" & vbCrLf & "differences:@2:(l|X) " & vbCrLf & "******" & vbCrLf &
                     vbCrLf & "Total mis-match count: 2", output)
    End Sub

    <Fact>
    Public Sub Compare_RejectsEmptyMissingAndSameFileWithoutListing()
        Dim existing As String = TempFile("a")
        Dim missing As String = existing & ".missing"
        ' With an empty first path, the message is printed with an empty name, followed by the
        ' two-files notice.
        Assert.Equal(" does not exist!" & vbCrLf & "You must select two files to compare!" & vbCrLf, Compare("", existing))
        ' When only the second file is missing, only that path is reported and the two-files
        ' notice does not appear.
        Assert.Equal(missing & " does not exist!" & vbCrLf, Compare(existing, missing))
        Assert.Equal("You may not compare a file to itself." & vbCrLf, Compare(existing, existing))
    End Sub

    <Fact>
    Public Sub Compare_HandlesLinesLongerThan32767Characters()
        ' 40000 is above 32767, the largest Int16, and the lines first differ at index 40000, just
        ' past the run of x's.
        Dim longLine As String = New String("x"c, 40000)
        Dim output As String = Compare(TempFile(longLine & "a" & vbLf & "same" & vbLf), TempFile(longLine & "b" & vbLf & "same" & vbLf))
        Assert.Equal("     Line Number: 1" & vbCrLf & longLine & "a" & vbCrLf & longLine & "b" & vbCrLf & "differences:@40000:(a|b) " & vbCrLf & "******" & vbCrLf &
                     vbCrLf & "Total mis-match count: 1", output)
    End Sub

End Class
