Imports System.IO
Imports System.Text

Public Class Form1
    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bBrowse1.Click, bBrowse2.Click
        Dim ofd As New OpenFileDialog()

        Try
            ofd.Title = "Select a Text File"
            ofd.Filter = "txt files (*.txt)|*.txt"

            If (ofd.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                'Determine which Browse button was clicked.
                'Note: cheesy, but effective: grab the last character of its Name,
                'and determine if it is a 1 or a 2.
                Select Case sender.name.substring(7, 1)
                    Case 1
                        tbBrowse1.Text = ofd.FileName
                    Case 2
                        tbBrowse2.Text = ofd.FileName
                End Select
            End If
        Finally
            If Not ofd Is Nothing Then
                ofd.Dispose()
            End If
        End Try

    End Sub

    Private Sub bCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCompare.Click
        'synchronously reads the two specified files, compares line-by-line,
        'and displays the differences in detail.
        'Should be used with text files, but can be used with binaries as well,
        '...although the output will probably end up looking lousy!

        Dim sbErrs As New StringBuilder
        Dim reader1 As StreamReader = Nothing, reader2 As StreamReader = Nothing
        Dim lineCounter As Integer
        Dim misMatchCount As Integer
        Dim line1 As String, line2 As String

        'First, check that input is ok.
        If Not File.Exists(tbBrowse1.Text) Then sbErrs.Append(tbBrowse1.Text & " does not exist!" & vbCrLf)
        If Not File.Exists(tbBrowse2.Text) Then sbErrs.Append(tbBrowse2.Text & " does not exist!" & vbCrLf)
        ' Or evaluates both sides, and File.Exists fails on an empty path, so an empty box also
        ' produces a "does not exist" message above.
        If tbBrowse1.Text.Length = 0 Or tbBrowse2.Text.Length = 0 Then sbErrs.Append("You must select two files to compare!" & vbCrLf)
        If tbBrowse1.Text = tbBrowse2.Text Then sbErrs.Append("You may not compare a file to itself." & vbCrLf)

        If sbErrs.ToString.Length > 0 Then
            'We found some errors above.  Display them and bail out!
            tbOut.Text = sbErrs.ToString
            Exit Sub
        End If

        'Instantiate our variables.
        Try
            reader1 = New StreamReader(tbBrowse1.Text)
            reader2 = New StreamReader(tbBrowse2.Text)
            lineCounter = 0
            misMatchCount = 0

            'Now, chug through the two text files we just opened.
            'Note: if one file had more lines than another, this method just stops after the shortest file has been read.
            Do While Not reader1.EndOfStream And Not reader2.EndOfStream
                lineCounter += 1
                line1 = reader1.ReadLine
                line2 = reader2.ReadLine

                If line1 <> line2 Then
                    'We have a mis-match - show it.
                    misMatchCount += 1
                    sbErrs.Append("     Line Number: " & lineCounter & vbCrLf)
                    sbErrs.Append(line1 & vbCrLf)
                    sbErrs.Append(line2 & vbCrLf)
                    sbErrs.Append(lineComp(line1, line2) & vbCrLf) 'K, so this function provides additional detail.
                    sbErrs.Append("******" & vbCrLf)
                End If
            Loop

            'Lastly, display the totals.
            sbErrs.Append(vbCrLf)
            sbErrs.Append("Total mis-match count: " & misMatchCount)

            tbOut.Text = sbErrs.ToString
        Finally
            If Not reader1 Is Nothing Then reader1.Close()
            If Not reader2 Is Nothing Then reader2.Close()
        End Try

    End Sub


    Private Function lineComp(ByVal s1 As String, ByVal s2 As String) As String
        'compares the two passed strings character by character.
        'We used it above to identify exactly what caused an error in a comparison.

        Dim sb As New StringBuilder
        Dim asciiCount As Integer

        sb.Append("differences:")

        If s1.Length > s2.Length Then
            asciiCount = s2.Length
        Else
            asciiCount = s1.Length
        End If

        ' Only positions that exist in both lines are checked. "ab" against "abc" reports no
        ' positions, but "abc" against "abd" reports "@2:(c|d) ".
        For i As Integer = 0 To asciiCount - 1
            If s1.Substring(i, 1) <> s2.Substring(i, 1) Then
                sb.Append(String.Format("@{0}:({1}|{2}) ", i, s1.Substring(i, 1), s2.Substring(i, 1)))
            End If
        Next

        Return sb.ToString
    End Function

End Class
