Module ZZTest
Sub Foo()
Dim r As RegistryQueue = Nothing
Dim x As Boolean = r.fuzzyImage IsNot Nothing
r.fuzzyImage(False, False)
End Sub
End Module
