''' <summary>
''' Waits about dblSecs seconds, calling DoEvents in a loop so window messages keep being processed.
''' </summary>
Module Module1
   Sub EsperaUmPouco(ByVal dblSecs As Double)
      Dim newTime As Date = Now.AddSeconds(0.0000115740740740741).AddSeconds(dblSecs)
      Do While DateTime.Compare(Now, newTime) <= 0
         System.Windows.Forms.Application.DoEvents()
      Loop
   End Sub
End Module
