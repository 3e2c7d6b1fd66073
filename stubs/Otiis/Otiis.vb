' Stand-in for the O.T.I.I.S program that the updater keeps up to date: built as OTIIS.exe, file
' version 1.0.0.0, into the updater's folder. A copy served as the update's setup.exe is what
' Launch and /auto start. When started it does nothing but add a line to FILE.runs beside itself
' (FILE being its own file name), with the arguments it was given, so a run can be checked.
Imports System.IO
Imports System.Reflection

Module Otiis

  Sub Main(ByVal Args() As String)
    File.AppendAllText(Assembly.GetExecutingAssembly().Location & ".runs", "started " & String.Join(" ", Args) & Environment.NewLine)
  End Sub

End Module
