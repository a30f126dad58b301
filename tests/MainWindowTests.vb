''' <summary>
''' The main window as InitializeComponent builds it: every control field created, and the filter tabs
''' with the pages the code selects by number.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub EveryControlIsCreatedAndTheFilterTabsHaveTheirPages()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       Dim missing = GetType(Fm_main).GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public) _
                           .Where(Function(f) GetType(ComponentModel.Component).IsAssignableFrom(f.FieldType) AndAlso f.Name.StartsWith("_")) _
                           .Where(Function(f) f.GetValue(m) Is Nothing).Select(Function(f) f.Name.Substring(1)).ToArray()
                       Assert.Empty(missing)
                       Assert.Equal(3, m.Tab_filter.TabPages.Count)
                       Assert.InRange(m.Tab_3xfilter.TabPages.Count, 16, 99)
                       Assert.InRange(m.Tab_5xfilter.TabPages.Count, 16, 99)
                   End Sub)
    End Sub
End Class
