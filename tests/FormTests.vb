' The form is the default instance that My.Forms gives, as in the program, where
' user_supplied_functions.output writes its rows; each test drives it through its buttons.
Public Class FormTests

    ''' <summary>
    ''' Every call returns the same My.Forms default instance, so list rows left by one test can
    ''' still be there in the next; the run test clears the list before it clicks.
    ''' </summary>
    Private Shared Function ShownForm() As d02ejcForm
        Dim form As d02ejcForm = Global.Project1.My.MyProject.Forms.d02ejcForm
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Cuts the label off the front, splits the rest on spaces while dropping empty pieces, and
    ''' parses each piece with the invariant culture. For example, "Solution is  0.90000  0.00002
    ''' 0.09998" with label "Solution is" gives {0.9, 0.00002, 0.09998}.
    ''' </summary>
    Private Shared Function Numbers(ByVal row As String, ByVal label As String) As Double()
        Return row.Substring(label.Length).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) Double.Parse(s, Globalization.CultureInfo.InvariantCulture)).ToArray()
    End Function

    <Fact>
    Public Sub RunListsBothCasesWithOutputRootAndSolution()
        Dim form As d02ejcForm = ShownForm()
        ' Starting from an empty list makes the exact counts and the index checks below depend
        ' only on this run's rows.
        form.ResultsList.Items.Clear()
        form.runButton.PerformClick()
        Dim rows As String() = form.ResultsList.Items.Cast(Of String)().ToArray()

        Assert.Equal("d02ejc Example Program Results", rows(0))
        Assert.Single(rows, "Case  1:  calculating Jacobian internally")
        Assert.Single(rows, "Case  2:  calculating Jacobian by pederv")
        ' Each tolerance is run once for each of the two Jacobian cases, so each heading shows up
        ' twice.
        Assert.Equal(2, rows.Count(Function(r) r = "Calculation  with  tol  = 1.0e-03"))
        Assert.Equal(2, rows.Count(Function(r) r = "Calculation  with  tol  = 1.0e-04"))
        ' Each of the four runs prints the rows at x = 0, 2 and 4 and stops at the root before 6.
        For Each x As String In New String() {"0.00000  1.00000  0.00000  0.00000", "2.00000", "4.00000", "6.00000"}
            ' For x = 0 the whole first row must match, while the other prefixes only match the x
            ' column.
            Assert.Equal(If(x = "6.00000", 0, 4), rows.Count(Function(r) r.StartsWith(x)))
        Next
        Dim roots As String() = rows.Where(Function(r) r.StartsWith("Root  of  y(1)-0.9  at ")).ToArray()
        Dim solutions As String() = rows.Where(Function(r) r.StartsWith("Solution is")).ToArray()
        Assert.Equal(4, roots.Length)
        Assert.Equal(4, solutions.Length)
        For Each root As String In roots
            ' The root has to lie after the last printed point, 4, and before 6, which is never
            ' printed.
            Assert.InRange(Numbers(root, "Root  of  y(1)-0.9  at ")(0), 4.0, 6.0)
        Next
        For Each solution As String In solutions
            Dim y As Double() = Numbers(solution, "Solution is")
            ' The first component must be 0.9 to five places, since the run stops where y(1)-0.9
            ' is zero.
            Assert.Equal(0.9, y(0), 5)
            ' The components must still sum to 1 to four places, which fits fcn's derivatives
            ' summing to zero.
            Assert.Equal(1.0, y.Sum(), 4)
        Next
        ' After a run, the form leaves its last row selected.
        Assert.Equal(rows.Length - 1, form.ResultsList.SelectedIndex)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheList()
        Dim form As d02ejcForm = ShownForm()
        form.ResultsList.Items.Add("d02ejc Example Program Results")
        form.clearButton.PerformClick()
        Assert.Equal(0, form.ResultsList.Items.Count)
    End Sub

    <Fact>
    Public Sub AboutOpensAgainAfterItWasClosed()
        Dim form As d02ejcForm = ShownForm()
        form.AboutButton.PerformClick()
        Dim first As AboutBox = AboutBox.DefInstance
        Assert.True(first.Visible)
        Assert.Equal("d02ejc Example Program", first.TitleLabel.Text)
        first.Close()
        form.AboutButton.PerformClick()
        ' A click after Close must make a fresh AboutBox rather than show the closed one again.
        Assert.NotSame(first, AboutBox.DefInstance)
        Assert.True(AboutBox.DefInstance.Visible)
        AboutBox.DefInstance.Close()
    End Sub

End Class
