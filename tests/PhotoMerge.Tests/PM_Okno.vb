Imports System.IO
Imports System.Reflection
Imports PhotoMerge

''' <summary>
''' Opens the main window as the program does (New, then Show runs Form1_Load), reaches its
''' private members, and makes a source folder from the test photos in data\.
''' </summary>
Friend Module PM_Okno

    Public Function OtevriForm1() As Form1
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        ' Under Mono, Dispose raises FormClosing, which saves the settings when this box is ticked.
        f.CheckBox6.Checked = False
        Return f
    End Function

    Public Function Volej(ByVal f As Object, ByVal metoda As String, ByVal ParamArray args() As Object) As Object
        Return f.GetType.GetMethod(metoda, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, args)
    End Function

    Public Function Pole(ByVal f As Object, ByVal nazev As String) As Object
        Return f.GetType.GetField(nazev, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
    End Function

    Public Function Data(ByVal nazev As String) As String
        Return Path.Combine(Path.GetDirectoryName(GetType(PM_Okno).Assembly.Location), "data", nazev)
    End Function

    ''' <summary>
    ''' A new empty folder in the temp folder with copies of the named test photos.
    ''' </summary>
    Public Function SlozkaFotek(ByVal ParamArray fotky() As String) As String
        Dim slozka As String = Path.Combine(Path.GetTempPath(), "pmtest_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(slozka)
        For Each f As String In fotky
            File.Copy(Data(f), Path.Combine(slozka, f))
        Next
        Return slozka
    End Function

End Module
