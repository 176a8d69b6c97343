''' <summary>
''' Checks that connecting enables chat and starts the ping timer, that a server PING gets the
''' matching PONG, and that reply 433 for a taken nick makes the program retry with the next
''' numbered nick before joining the channel.
''' </summary>
Public Class ConnectionTests

    <Fact>
    Public Sub ConnectRegistersJoinsAnswersPingAndRetriesTakenNick()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Dim srv = Connect()
                Assert.True(main.Shout1.Enabled And main.SndMsgBox.Enabled)
                Assert.NotEqual("接続中・・・", main.SndMsgBox.Text)
                Assert.True(main.ircPingTimer.Enabled)
                srv.Send("PING :irc.localhost")
                Assert.Equal("PONG :irc.localhost", srv.WaitFor("PONG"))
                srv.Send(":irc.localhost 433 * KEISOKU_EX0 :Nickname already in use")
                Assert.Equal("NICK KEISOKU_EX1", srv.WaitFor("NICK"))
                Assert.Equal("JOIN #sangoku@ymt ", srv.WaitFor("JOIN"))
            End Sub)
    End Sub
End Class
