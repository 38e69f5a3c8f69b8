' Form1 as the program joins it to the FTChipID stand-in, which plays the chips of the file that
' FTCHIPID_DEVICES names. One class, so that the tests never share that variable side by side.
Public Class Form1Tests
    ''' <summary>
    ''' Location IDs 4626 and 8737 are shown as 0x1212 and 0x2221, and chip IDs -1 and 305419896 as
    ''' 0xFFFFFFFF and 0x12345678.
    ''' </summary>
    Private Const TwoChips As String = "FTA1,First Chip,4626,-1" & vbLf & "FTB2,Second Chip,8737,305419896"

    Private Function ShowForm(ByVal Chips As String) As Form1
        Dim Path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(Path, Chips)
        Environment.SetEnvironmentVariable("FTCHIPID_DEVICES", Path)
        Dim Form As New Form1
        Form.Show()
        Return Form
    End Function

    Private Sub Click(ByVal Form As Form1, ByVal Name As String)
        ' Controls(Name) finds only direct children of the form.
        CType(Form.Controls(Name), Button).PerformClick()
    End Sub

    Private Function Rows(ByVal Form As Form1) As List(Of String)
        Dim Result As New List(Of String)
        For Each Item As ListViewItem In CType(Form.Controls("lstDevices"), ListView).Items
            ' Each row joins its subitems with "|".
            Result.Add(String.Join("|", Item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(S) S.Text)))
        Next
        Return Result
    End Function

    <Fact>
    Public Sub ReadListsEachChipOnceWithHexIDs()
        Using Form = ShowForm(TwoChips)
            Click(Form, "btnReadFTDIChip")
            ' A second read still leaves two rows, so each read replaces the list rather than
            ' adding to it.
            Click(Form, "btnReadFTDIChip")
            Assert.Equal({"0|FTA1|First Chip|0x1212|0xFFFFFFFF", "1|FTB2|Second Chip|0x2221|0x12345678"}, Rows(Form))
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheList()
        Using Form = ShowForm(TwoChips)
            Click(Form, "btnReadFTDIChip")
            Assert.Equal(2, Rows(Form).Count)
            Click(Form, "btnClear")
            Assert.Empty(Rows(Form))
        End Using
    End Sub

    <Fact>
    Public Sub FailedReadShowsTheErrorAndKeepsTheRowsBeforeIt()
        ' The second chip has no chip ID field, so reading it throws ChipIDException.
        Using Form = ShowForm("FTA1,First Chip,4626,-1" & vbLf & "FTB2,Second Chip,8737")
            Dim Closed As Integer = 0
            ' The error window blocks the click, and this timer closes each other open form.
            Dim Closer As New Timer With {.Interval = 200}
            AddHandler Closer.Tick,
                Sub()
                    For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If Open IsNot Form Then Open.Close() : Closed += 1
                    Next
                End Sub
            Closer.Start()
            Click(Form, "btnReadFTDIChip")
            ' Stopping right after the click means later ticks add nothing to Closed.
            Closer.Stop()
            Assert.Equal(1, Closed)
            Assert.Equal({"0|FTA1|First Chip|0x1212|0xFFFFFFFF"}, Rows(Form))
        End Using
    End Sub
End Class
