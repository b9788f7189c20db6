' Shows an end-of-game message box for a win or a loss, picking one canned text at random and
' filling in the uppercased word and the number of wrong guesses. Each procedure calls Randomize
' and then seeds a new Random from Rnd, so the choice depends on both generators.
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Math
Imports System

Namespace HangManV2
Module FinishMessages
    Sub Win(ByVal correct As Integer, ByVal bad As Integer, ByVal s As String)
        '
        'function displays the text for how the user won. Random text selection.
        '
        Randomize()
        ' s is passed ByVal, so uppercasing changes only the local copy used in the message.
        s = UCase(s)
        ' Rnd()*100 rounded by CInt gives a seed from 0 to 100, so there are at most 101
        ' sequences. Next(1, 5) excludes its upper bound and returns 1 to 4, one value per Case
        ' below.
        Dim randomGen As New Random(CInt(Rnd() * 100))
        Dim n As Object = randomGen.Next(1, 5)                      'random number gen
        Dim message As String = ""

        Select Case n
            Case 1
                message = "Wow! That was one amazing game of Hang Man. You guessed the correct word to be:" & s & " after only " & bad & " wrong guesses!!"
            Case 2
                message = "You show off! Give yourself a big pat on the back for completing this tough round of Hang Man" & vbCr & "because you guessed " & s & " after only " & bad & " wrong guesses!!"
            Case 3
                message = "What a game!! How in the world did you guess the correct word to be " & s & " after only " & bad & " wrong guesses" & vbCr & "I guess it will forever remain a mystery!!"
            Case 4
                message = "You blew my socks off! And I don't say that to just anyone, because:" & vbCr & _
                        "you guessed the correct word to be " & s & " after only " & bad & " wrong guesses. What an accomplishment!!!"
        End Select
        ' Modal: waits until the player presses OK.
        MsgBox(message, vbExclamation + vbOKOnly, "YOU WIN!!!!")
    End Sub

    Sub lose(ByVal correct As Integer, ByVal bad As Integer, ByVal s As String)
        '
        'function displays the text for how the user lost. Random text selection.
        '
        Randomize()
        s = UCase(s)
        Dim randomGen As New Random(CInt(Rnd() * 100))
        ' The upper bound 6 is exclusive, so n is 1 to 5. Case 5 is the only text that omits both
        ' the word and the wrong-guess count.
        Dim n As Object = randomGen.Next(1, 6)                      'random number gen
        Dim message As String = ""

        Select Case n
            Case 1
                message = "Oh No!!! You Lost! After " & bad & " wrong guesses, you just didn't find the correct word to be:" & vbCr & s
            Case 2
                message = "Ha ha! Too bad for you! After " & bad & " wrong guesses, you were obviously not able to guess the correct word to be:" _
                    & vbCr & s
            Case 3
                message = "Ah, man! That word was pretty hard! It sure is a shame that you guessed " & bad & " wrong letters." & vbCr & "Maybe if you had another shot, you would have guessed it to be:" & vbCr & s
            Case 4
                message = "Shoot! You gotta do better than that! Because after " & bad & " wrong guesses, YOU LOSE! Why didn't you guess the correct word to be:" & vbCr & s
            Case 5
                message = "What a game! Too bad you LOST! Better luck next time!"
        End Select
        MsgBox(message, vbExclamation + vbOKOnly, "YOU LOSE!")
    End Sub

End Module
End Namespace
