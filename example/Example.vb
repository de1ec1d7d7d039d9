' Opens the Sites dialog as its caller does: Example.exe [--insert] NAME:POS[,POS...] ...
' with positions in bps as the dialog shows them (1-based).
Module Example
    Sub Main(ByVal args() As String)
        Dim REs As New Collection
        Dim insert As Boolean = Array.IndexOf(args, "--insert") >= 0
        For Each arg As String In args
            If arg = "--insert" Then Continue For
            Dim parts() As String = arg.Split(":"c)
            Dim re1 As New Form1.resite
            re1.theNames = parts(0)
            re1.Places = Array.ConvertAll(parts(1).Split(","c), Function(p) CInt(p) - 1)
            re1.Place = re1.Places(0)
            REs.Add(re1)
        Next
        Dim dlg As New Sites(REs, If(insert, "Pick insert sites", "Pick vector sites"), insert)
        Dim result As Windows.Forms.DialogResult = dlg.ShowDialog()
        Console.WriteLine(result.ToString())
        If result = Windows.Forms.DialogResult.OK Then
            Console.WriteLine(dlg.RESites(0))
            Console.WriteLine(dlg.RESites(1))
        End If
    End Sub
End Module
