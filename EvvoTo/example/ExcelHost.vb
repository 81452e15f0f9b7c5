' Plays Excel and Add-in Express for the add-in, and no more: loads the add-in into a stand-in
' Excel with one selected cell, then takes the host's commands from standard input.
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports AddinExpress.MSO
Imports Excel = Microsoft.Office.Interop.Excel

Module ExcelHost

    ''' <summary>
    ''' Office interop and Windows Forms expect a single-threaded apartment, so the host runs on one
    ''' STA thread.
    ''' </summary>
    <STAThread>
    Sub Main()
        ' Constructing the module builds its ribbon controls before it is loaded into the Excel
        ' application, which is given one range.
        Dim addin As New AddinModule()
        addin.LoadInto(New Excel.Application(New Excel.Range()))
        Console.WriteLine("AddinModule loaded; licensed: " & CommonModule.isLicensed)
        Try
            ' A failure to construct the XLL module is reported and the command loop still runs,
            ' so ribbon commands stay usable.
            Dim xll As New XLLModule()
            Console.WriteLine("XLLModule loaded")
        Catch ex As Exception
            Console.WriteLine("XLLModule not loaded: " & ex.Message)
        End Try
        Console.WriteLine("Commands: register, unregister, <button>, <gallery> <index>, quit")

        Dim line As String = Console.ReadLine()
        ' The loop stops at end of input, where ReadLine returns Nothing, or at a line that trims
        ' to quit.
        Do While line IsNot Nothing AndAlso line.Trim() <> "quit"
            Dim words = line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            Try
                ' An empty or all-space line splits into no words and is skipped.
                If words.Length = 0 Then
                ElseIf words(0) = "register" OrElse words(0) = "unregister" Then
                    CallRegistrationFunctions(If(words(0) = "register", GetType(ComRegisterFunctionAttribute), GetType(ComUnregisterFunctionAttribute)))
                Else
                    ' A name with no matching property gives Nothing through ?., which falls to
                    ' Unknown command; for example "AbbrFunctionList 2" fetches that gallery and
                    ' picks index 2.
                    Dim control = GetType(AddinModule).GetProperty(words(0), BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)?.GetValue(addin)
                    If TypeOf control Is ADXRibbonButton Then
                        CType(control, ADXRibbonButton).Press()
                    ElseIf TypeOf control Is ADXRibbonGallery AndAlso words.Length > 1 Then
                        ' A non-numeric index makes CInt throw, and the Catch below reports it
                        ' like an add-in error.
                        CType(control, ADXRibbonGallery).Pick(CInt(words(1)))
                    Else
                        Console.WriteLine("Unknown command: " & line)
                    End If
                End If
            Catch ex As Exception
                ' Excel reports an add-in's error and goes on.
                Console.WriteLine("Add-in error: " & If(TryCast(ex, TargetInvocationException)?.InnerException, ex).ToString())
            End Try
            line = Console.ReadLine()
        Loop
    End Sub

    ''' <summary>Calls the add-in's COM (un)registration functions with their types, as regasm does.</summary>
    Private Sub CallRegistrationFunctions(attribute As Type)
        For Each t In GetType(AddinModule).Assembly.GetTypes()
            For Each m In t.GetMethods(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
                If m.IsDefined(attribute, False) Then
                    m.Invoke(Nothing, {t})
                    Console.WriteLine(m.Name & "(" & t.FullName & ") done")
                End If
            Next
        Next
    End Sub

End Module
