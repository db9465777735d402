''' <summary>
''' The solver's input data file, written once for every model form that runs the analysis.
''' </summary>
Module AnalysisDataFile

    Friend Sub TextFile()
    End Sub

End Module
