' Runs a function from a sample VBScript file through the AxScript engine and prints the result.
' Main builds the script path from an install folder in the local-machine registry, sets the
' function and two parameters, runs it, then prints return values or error details.
Imports Microsoft.Win32
Imports AxScript

Namespace Scripting
Module Module1

    Sub Main()

        Dim VBScriptObject As New AxScript.VBScript
        Dim VBScriptResultObject As AxScript.VBScriptResult
        Dim regKey As RegistryKey

        VBScriptObject.Clear()

        regKey = Registry.LocalMachine.OpenSubKey("Software\BradeNor\Scripting Toolkit", False)
        ' OpenSubKey returns Nothing for a missing key, and GetValue returns Nothing for a missing
        ' value; either one makes this line throw.
        VBScriptObject.ScriptFile = regKey.GetValue("InstallRoot").ToString()

        VBScriptObject.ScriptFile &= "\Samples\Scripts\Date.vbs"
        regKey.Close()

        VBScriptObject.Function = "GetDateString"

        ' Doubled quotes put literal quote characters into the parameter text.
        VBScriptObject.Parameter1 = """New Date: """
        VBScriptObject.Parameter2 = "10"

        VBScriptResultObject = VBScriptObject.Run

        Console.WriteLine("Completion Code              : {0}", VBScriptResultObject.RunResultCode)
        Console.WriteLine("Completion Description       : {0}", VBScriptResultObject.RunResultDescription)

        ' Only a zero completion code prints the return values.
        If (VBScriptResultObject.RunResultCode = 0) Then
            Console.WriteLine("Return String                : {0}", VBScriptResultObject.FunctionReturnString)
            Console.WriteLine("Return Number                : {0}", VBScriptResultObject.FunctionReturnNumber)
        Else
            Console.WriteLine("Error Source                 : {0}", VBScriptResultObject.ErrorSource)
            Console.WriteLine("Error Description            : {0}", VBScriptResultObject.ErrorDescription)
            Console.WriteLine("Error Line                   : {0}", VBScriptResultObject.ErrorLineNum)
            Console.WriteLine("Error Char                   : {0}", VBScriptResultObject.ErrorCharPos)
            ' Prints the code in hexadecimal, right-aligned in eight characters; for example, 255
            ' shows as FF.
            Console.WriteLine("Error Code                   : {0,8:X}", VBScriptResultObject.ErrorCode)
        End If


    End Sub

End Module
End Namespace
