' Tests change the working folder of the process, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh working folder for one test: it becomes the current directory, with a data/ folder
''' holding databases made from the program's own schemas (src/data/*.sql).
''' </summary>
Public Class TestFolder
    Implements IDisposable

    Public ReadOnly Root As String
    Private ReadOnly oldDirectory As String

    Public Sub New()
        Root = Path.Combine(Path.GetTempPath(), "hmda-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Root, "data"))
        oldDirectory = Environment.CurrentDirectory
        Environment.CurrentDirectory = Root
    End Sub

    ''' <summary>Creates data/name.sdf from a schema ("template" or "census") as the build does (sqlite3), and opens it.</summary>
    Public Function MakeDatabase(ByVal name As String, ByVal schema As String) As SqlCeConnection
        Dim file = Path.Combine(Root, "data", name & ".sdf")
        Dim sqlite = Process.Start(New ProcessStartInfo("sqlite3", """" & file & """") With {.UseShellExecute = False, .RedirectStandardInput = True})
        sqlite.StandardInput.Write(IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema", schema & ".sql")))
        sqlite.StandardInput.Close()
        sqlite.WaitForExit()
        Dim cn As New SqlCeConnection("Data Source=" & file)
        cn.Open()
        Return cn
    End Function

    ''' <summary>
    ''' data/CENSUS.sdf with county 06 001 (Alameda) in MSA/MD 41860 (San Francisco) with tract 4001.00,
    ''' and county 06 003 (Amador) in no MSA/MD with tract 0501.00, for 2016.
    ''' </summary>
    Public Sub MakeCensus()
        Using census = MakeDatabase("CENSUS", "census")
            Execute(census, "insert into MSA (MSA_Code, MSA_Name, Year) values (?, ?, ?)", "41860", "San Francisco", "2016")
            Execute(census, "insert into State (State_Code, State_Name, Year) values (?, ?, ?)", "06", "California", "2016")
            For Each county In {({"001", "Alameda", "41860", "San Francisco", "4001.00"}), ({"003", "Amador", "00000", "", "0501.00"})}
                Execute(census, "insert into County (State_Code, County_Code, County_Name, Year) values (?, ?, ?, ?)", "06", county(0), county(1), "2016")
                Execute(census, "insert into StateCountyMSANames (Year, State_Code, County_Code, MSA_Code, County_Name, MSA_Name) values (?, ?, ?, ?, ?, ?)", "2016", "06", county(0), county(2), county(1), county(3))
                Execute(census, "insert into Census (Year, State_Code, County_Code, MSA_Code, Tract_Code) values (?, ?, ?, ?, ?)", "2016", "06", county(0), county(2), county(4))
            Next
        End Using
    End Sub

    ''' <summary>Runs one statement with its values bound to the ? markers in order.</summary>
    Public Shared Function Execute(ByVal cn As SqlCeConnection, ByVal sql As String, ParamArray values() As Object) As Object
        Dim cmd As New SqlCeCommand(sql, cn)
        For i = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("p" & i, values(i))
        Next
        Return cmd.ExecuteScalar()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = oldDirectory
        Try
            Directory.Delete(Root, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
