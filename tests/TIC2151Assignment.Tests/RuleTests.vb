''' <summary>The checks, branches and error paths that the jobs rest on.</summary>
Public Class RuleTests

    ''' <summary>
    ''' Each row gives V, Σ, S, the rule count and the one error expected. For example, "ab" without
    ''' a comma is refused with a different message from the repeated "a,a", and an empty V or an
    ''' empty count give the same message.
    ''' </summary>
    <Theory>
    <InlineData("", "a", "S", "1", "Error: Please enter all the details before conversion.")>
    <InlineData("S", "a", "S", "", "Error: Please enter all the details before conversion.")>
    <InlineData("S,S", "a", "S", "1", "Error: Variable,V has repeat values, please fix it.")>
    <InlineData("S,AB", "a", "S", "1", "Error: Your Variable,V is not valid")>
    <InlineData("S,1", "a", "S", "1", "Error: Your Variable,V is not valid")>
    <InlineData("S", "a,a", "S", "1", "Error: Alphabet,Σ is not valid, please enter again.")>
    <InlineData("S", "ab", "S", "1", "Error: Please enter valid Alphabet,Σ")>
    <InlineData("S", "a", "SA", "1", "Error: Start Variable has only one letter!.")>
    <InlineData("S,A", "a", "B", "1", "Error: Please enter a starting variable,S according to the list of variables,V inserted earlier.")>
    Public Sub SubmitDetails_RefusesBadDetails(variables As String, alphabet As String, start As String, rules As String, message As String)
        FormDriver.Run(
            Sub(driver)
                FormDriver.SubmitDetails(variables, alphabet, start, rules)
                ' Exactly one message means the checks stop at the first failure, and the next
                ' assertion shows that Rule Insertion never opens.
                Assert.Equal({message}, driver.Messages)
                Assert.False(FormDriver.Forms.RuleInsertion.Visible)
            End Sub)
    End Sub

    ''' <summary>
    ''' Rules are split on ';', and only the last one is refused. leftInBox is what the rule box
    ''' holds afterwards: empty after a missing rule or an unknown variable such as B, reset to
    ''' "S=&gt;" when b is outside Σ {a}, and kept as typed for a duplicate.
    ''' </summary>
    <Theory>
    <InlineData("", "", "Error: Please key in the rule.")>
    <InlineData("B=>a", "", "please type in correct variable: wrong variable")>
    <InlineData("S=>", "S=>", "complete rule needed: Rule is incomplete.")>
    <InlineData("S=>Ab", "S=>", "Please type in correct rule: Rule not valid.")>
    <InlineData("S=>A;S=>a", "S=>a", "Expected valid rule: Rule for variable S already exist.")>
    <InlineData("A=>a;A=>aA", "A=>aA", "Expected valid rule: Rule for variable A already exist.")>
    Public Sub EnterRules_RefusesBadRules(rules As String, leftInBox As String, message As String)
        FormDriver.Run(
            Sub(driver)
                FormDriver.SubmitDetails("S,A", "a", "S", "3")
                FormDriver.EnterRules(rules.Split(";"c))
                Assert.Equal({message}, driver.Messages)
                Assert.Equal(leftInBox, FormDriver.Forms.RuleInsertion.text_box_rules.Text)
                ' text_rule is split on LF and each line trimmed to drop a CR, so the refused rule
                ' must not appear as a listed line.
                Assert.DoesNotContain(rules.Split(";"c).Last(), FormDriver.Forms.RuleInsertion.text_rule.Text.Split(CChar(vbLf)).Select(Function(l) l.Trim()))
            End Sub)
    End Sub

    ''' <summary>
    ''' "xyz" has no letter of Σ, so filtering first reports the correction and then leaves an empty
    ''' string. In both rows no CYK table opens, so the verdict is "none".
    ''' </summary>
    <Theory>
    <InlineData("", "Empty: Please Enter String")>
    <InlineData("xyz", "Correction: Non-exist alphabet is removed|String expected: Please enter string.")>
    Public Sub Phase2_RefusesAnEmptyString(input As String, messages As String)
        FormDriver.Run(
            Sub(driver)
                FormDriver.SubmitDetails("S,A,B", "a,b", "S", "3")
                FormDriver.EnterRules("S=>AB", "A=>a", "B=>b")
                driver.Messages.Clear()
                Assert.Equal("none", driver.TestString(input))
                Assert.Equal(messages.Split("|"c), driver.Messages)
            End Sub)
    End Sub

    ''' <summary>
    ''' Nullability spreads through other variables here. In row 2, X=&gt;ε makes A, B and C
    ''' nullable, and S becomes nullable only after them. In row 3, A is nullable only through B.
    ''' The final grammar must hold no ε and still accept the input; for example, "aa" comes from
    ''' S=&gt;AB with A and B each giving X=&gt;a.
    ''' </summary>
    <Theory>
    <InlineData("S,A,B", "a,b", "3", "S=>ABA;A=>aA|ε;B=>bB|ε", "aba")>
    <InlineData("S,A,B,C,X", "a", "5", "S=>AB|C;A=>X;B=>X;C=>X;X=>a|ε", "aa")>
    <InlineData("S,A,B", "a,b", "3", "S=>aAAb;A=>B|a;B=>b|ε", "ab")>
    Public Sub CnfConversion_RemovesEpsilonOverASecondPass(variables As String, alphabet As String, count As String, rules As String, input As String)
        FormDriver.Run(
            Sub(driver)
                FormDriver.SubmitDetails(variables, alphabet, "S", count)
                FormDriver.EnterRules(rules.Split(";"c))
                Assert.True(FormDriver.Forms.PARTII.btnPhase2.Visible)
                Assert.DoesNotContain("ε", FormDriver.Forms.PARTII.lblStep5.Text)
                Assert.Equal("can", driver.TestString(input))
            End Sub)
    End Sub

    <Fact>
    Public Sub CykVerdict_AsksWhetherTheTopCellHoldsTheStartVariable()
        FormDriver.Run(
            Sub(driver)
                FormDriver.SubmitDetails("S,A,B", "a,b", "S", "3")
                ' S and A both derive a, so the cell for "a" holds both. That cell is also the top
                ' cell, so it holds S and the verdict is "can". For "ba", no rule has the body BA,
                ' so the top cell lacks S.
                FormDriver.EnterRules("S=>AB|a", "A=>a", "B=>b")
                Dim cells As New List(Of String)
                Assert.Equal("can", driver.TestString("a", cells))
                Assert.Equal({"SA"}, cells)
                Assert.Equal("cannot", driver.TestString("ba"))
            End Sub)
    End Sub
End Class
