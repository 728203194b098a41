''' <summary>One test a job, walked through the program's own forms.</summary>
Public Class JobTests

    <Fact>
    Public Sub Start_OpensTheMainWindow()
        FormDriver.Run(
            Sub(driver)
                Dim title As String = Nothing
                Dim isDefaultInstance = False
                driver.Answer = Sub(f)
                                    title = f.Text
                                    ' Run cleared the default instances before the test, so this
                                    ' is true only if Main showed the default PARTII rather than a
                                    ' form of its own.
                                    isDefaultInstance = f Is FormDriver.Forms.PARTII
                                    f.Close()
                                End Sub
                Global.TIC2151_Assignment.My.MyApplication.Main(New String() {})
                ' Main returns only once its window closes, so the answer must close PARTII before
                ' these checks can run.
                Assert.Equal("PHASE 1 - CFG & CNF CONVERSION", title)
                Assert.True(isDefaultInstance)
            End Sub)
    End Sub

    <Fact>
    Public Sub SubmitDetails_OpensRuleInsertion()
        FormDriver.Run(
            Sub(driver)
                FormDriver.SubmitDetails("S,A,B", "a,b", "S", "3")
                ' No captured message means every check on these details passed without an error
                ' box.
                Assert.Empty(driver.Messages)
                Assert.True(FormDriver.Forms.RuleInsertion.Visible)
                Assert.Equal("S,A,B", FormDriver.Forms.RuleInsertion.variable.Text)
                Assert.Equal("Enter the Rule 1 :", FormDriver.Forms.RuleInsertion.rule_number.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub RulesEnteredOneByOne_AreListed()
        FormDriver.Run(
            Sub(driver)
                FormDriver.SubmitDetails("S,A,B", "a,b", "S", "3")
                FormDriver.EnterRules("S=>AB", "A=>a")
                Assert.Empty(driver.Messages)
                Assert.Contains("S=>AB", FormDriver.Forms.RuleInsertion.text_rule.Text)
                Assert.Contains("A=>a", FormDriver.Forms.RuleInsertion.text_rule.Text)
                ' Each accepted rule moves the prompt to the next number, and the later prompt is
                ' worded differently from the first.
                Assert.Equal("Enter Rule No. 3 :", FormDriver.Forms.RuleInsertion.rule_number.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LastRule_ShowsTheStepsTheFinalCnfAndPhase2()
        FormDriver.Run(
            Sub(driver)
                FormDriver.SubmitDetails("S,A,B", "a,b", "S", "3")
                FormDriver.EnterRules("S=>AB", "A=>a", "B=>b")
                ' The program lists rules with "->" in place of "=>", one per line, and the empty
                ' last item adds the trailing line break: "S->AB", NewLine, "A->a", NewLine,
                ' "B->b", NewLine.
                Dim rules = String.Join(Environment.NewLine, "S->AB", "A->a", "B->b", "")
                ' The grammar is already in Chomsky form, so the four step boxes, captured in the
                ' order they open, all show the same rules.
                Assert.Equal({"Step 1: Original CF Grammar: " & rules, "Step2: remove epsilon: " & rules,
                              "Step3: remove unit production: " & rules, "Step4: Final Chomsky Form: " & rules},
                             driver.Messages)
                Assert.Equal(rules, FormDriver.Forms.PARTII.lblStep5.Text)
                Assert.True(FormDriver.Forms.PARTII.btnPhase2.Visible)
                Assert.False(FormDriver.Forms.RuleInsertion.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Phase2_FiltersTheStringToSigmaForTheCykTable()
        FormDriver.Run(
            Sub(driver)
                FormDriver.SubmitDetails("S,A,B", "a,b", "S", "3")
                FormDriver.EnterRules("S=>AB", "A=>a", "B=>b")
                ' Clears the four step messages so that only Phase 2's messages remain.
                driver.Messages.Clear()
                ' A and C are not in Σ {a,b}, so they are dropped and "ab" is left, which S=>AB
                ' with A=>a and B=>b derives.
                Dim answer = driver.TestString("ACb")
                Assert.Equal("can", answer)
                Assert.Equal({"Correction: Non-exist alphabet is removed"}, driver.Messages)
                Assert.Equal("ab", FormDriver.Forms.PHASE2STRINGINSERTION.stringhere.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CykTable_ShowsEveryCellAndTheVerdict()
        FormDriver.Run(
            Sub(driver)
                FormDriver.SubmitDetails("S,A,B", "a,b", "S", "3")
                FormDriver.EnterRules("S=>AB", "A=>a", "B=>b")
                Dim cells As New List(Of String)
                Assert.Equal("can", driver.TestString("ab", cells))
                ' Cells are listed in the form's control order: the single letters give A and B,
                ' and the pair gives S. No "covered:" prefix means no label lies over these cells.
                Assert.Equal({"A", "B", "S"}, cells)
            End Sub)
    End Sub

    <Fact>
    Public Sub Documentation_HandsItsAddressToTheBrowser()
        ' Puts a script named xdg-open first on PATH so that opening the documentation writes its
        ' arguments to opened.txt and starts no browser.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim opened = IO.Path.Combine(folder, "opened.txt")
        Dim opener = IO.Path.Combine(folder, "xdg-open")
        IO.File.WriteAllText(opener, "#!/bin/sh" & vbLf & "echo ""$@"" > """ & opened & """" & vbLf)
        ' The script must be executable before the click, so this waits for chmod to finish.
        Process.Start("chmod", "+x """ & opener & """").WaitForExit()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & IO.Path.PathSeparator & path)
        Try
            FormDriver.Run(
                Sub(driver)
                    FormDriver.Forms.PARTII.Show()
                    FormDriver.Forms.PARTII.btnDocumentation.PerformClick()
                End Sub)
            ' The opener runs as a separate process and may finish after Run returns, so this
            ' polls for at most ten seconds in 100 ms steps.
            Dim waited = 0
            While Not IO.File.Exists(opened) AndAlso waited < 10000
                Threading.Thread.Sleep(100)
                waited += 100
            End While
            ' echo ends the address with a newline, and Trim removes it.
            Assert.Equal("https://grammar-tool.example/documentation/", IO.File.ReadAllText(opened).Trim())
        Finally
            ' PATH is shared by the whole process, so it is restored, and the folder removed, even
            ' when an assertion fails.
            Environment.SetEnvironmentVariable("PATH", path)
            IO.Directory.Delete(folder, True)
        End Try
    End Sub
End Class
