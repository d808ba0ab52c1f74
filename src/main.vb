Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Holds one string encrypted with Rijndael under a random salt made for this instance. The plain
''' text is present only while the constructor runs and while a read is in progress.
''' </summary>
Public NotInheritable Class WindowStack
    Implements IComparable
    Private lastCaption As Byte()
    Private firstGenerator As Byte()
    Sub New(ByVal lastCaption As String)
        Me.lastCaption = Nothing
        Me.firstGenerator = Nothing

        ' The salt is drawn fresh from Random for each instance, so two holders with the same
        ' value store different bytes. This is why CompareTo decrypts both sides instead of
        ' comparing the stored arrays.
        Me.lastCaption = New ServerToken.FormLoader().ProcessProject(Global.System.Text.Encoding.UTF8.GetBytes(String.Concat(lastCaption, CStr(New Random().Next()))), CByte(TemplateProvider.ProcessProject(80056)))

        ' This must stay after the salt is assigned, because DeployPackage passes Me.lastCaption
        ' to the cipher. The read path hands the same field to the cipher, so changing the salt
        ' after this point leaves firstGenerator unreadable.
        Me.firstGenerator = Me.DeployPackage(Global.System.Text.Encoding.UTF8.GetBytes(lastCaption))
        ' This assigns the parameter, which shadows the field, so neither field changes here.
        lastCaption = Nothing
    End Sub

    Public Function ProcessProject() As String
        Return Global.System.Text.Encoding.UTF8.GetString(MyClass.ProcessProject(firstGenerator))
    End Function

    ''' <summary>
    ''' Any exception inside is swallowed by the outer Catch, so callers never see a failure. They
    ''' only get back whatever the parameter held when the failure happened.
    ''' </summary>
    Private Function ProcessProject(ByVal lastCaption As Byte()) As Byte()
        Try
            Dim mainSymbols As RijndaelManaged = New RijndaelManaged()
            mainSymbols.KeySize = TemplateProvider.ProcessProject(79952)
            mainSymbols.BlockSize = TemplateProvider.ProcessProject(79956)
            mainSymbols.Mode = CType(TemplateProvider.ProcessProject(79960), CipherMode)
            mainSymbols.Key = Me.lastCaption
            mainSymbols.IV = ServerToken.cih(ServerToken.DeployPackage(AspectResolver.ProcessProject(72945)))
            Dim iCBTransform As ICryptoTransform = mainSymbols.CreateDecryptor()
            Dim o_MemoryStream As MemoryStream = New MemoryStream()
            Dim o_CryptoStream As CryptoStream = New CryptoStream(o_MemoryStream, iCBTransform, CType(TemplateProvider.ProcessProject(79964), CryptoStreamMode))
            Dim readBytes As Integer = TemplateProvider.ProcessProject(79968)
            Dim totalRead As Integer = TemplateProvider.ProcessProject(79972)
            Dim bArr As Byte() = New Byte(TemplateProvider.ProcessProject(79976) - 1) {}
            Dim o_MemoryStream2 As MemoryStream = New MemoryStream()
            o_MemoryStream2.Position = TemplateProvider.ProcessProject(79980)
            ' The input bytes are copied into o_MemoryStream2 and then read back in chunks through
            ' o_BinaryReader.
            o_MemoryStream2.Write(lastCaption, TemplateProvider.ProcessProject(79984), CInt(lastCaption.Length))
            o_MemoryStream2.Flush()
            lastCaption = Nothing
            o_MemoryStream2.Position = TemplateProvider.ProcessProject(79988)
            Dim o_BinaryReader As BinaryReader = New BinaryReader(o_MemoryStream2)
            ' Each chunk goes into the crypto stream. The loop ends on the first read that returns
            ' 0, and that empty chunk is still written with a count of 0.
            Do
                readBytes = o_BinaryReader.Read(bArr, TemplateProvider.ProcessProject(79992), TemplateProvider.ProcessProject(79996))
                o_CryptoStream.Write(bArr, TemplateProvider.ProcessProject(80000), readBytes)
                totalRead += readBytes
                ServerToken.cis()
            Loop While readBytes <> 0

            ' From here on, each call has its own empty Catch. A failure in one does not stop the
            ' calls after it, and none of them reaches the caller.
            Try
                o_CryptoStream.FlushFinalBlock()
            Catch ex As Exception
            End Try

            Try
                o_CryptoStream.Clear()
            Catch ex2 As Exception
            End Try

            ' Keep this after the crypto-stream calls above. A CryptoStream holds back its last
            ' block until it is finalised, so reading o_MemoryStream earlier could return short
            ' output.
            lastCaption = o_MemoryStream.ToArray()
            Try
                o_BinaryReader.Close()
            Catch ex2 As Exception
            End Try

            Try
                o_MemoryStream2.Close()
            Catch ex2 As Exception
            End Try

            Try
                o_CryptoStream.Close()
            Catch ex2 As Exception
            End Try

            Try
                o_MemoryStream.Close()
            Catch ex2 As Exception
            End Try

            Try
                o_BinaryReader.Dispose()
            Catch ex2 As Exception
            End Try

            Try
                o_MemoryStream2.Dispose()
            Catch ex2 As Exception
            End Try

            Try
                o_CryptoStream.Dispose()
            Catch ex2 As Exception
            End Try

            Try
                o_MemoryStream.Dispose()
            Catch ex2 As Exception
            End Try

        Catch expr_F1A As Exception
        End Try
        Return lastCaption
    End Function

    ''' <summary>
    ''' This mirrors the read path but builds its transform through StoreSettingsRegistryOptions. It
    ''' uses the same salt field, so the two must stay paired for a value to round-trip.
    ''' </summary>
    Private Function DeployPackage(ByVal lastCaption As Byte()) As Byte()
        Try
            Dim mainSymbols As RijndaelManaged = New RijndaelManaged()
            mainSymbols.KeySize = TemplateProvider.ProcessProject(80004)
            mainSymbols.BlockSize = TemplateProvider.ProcessProject(80008)
            mainSymbols.Mode = CType(TemplateProvider.ProcessProject(80012), CipherMode)
            mainSymbols.Key = Me.lastCaption
            mainSymbols.IV = ServerToken.cih(ServerToken.DeployPackage(AspectResolver.ProcessProject(72945)))
            Dim iCBTransform As ICryptoTransform = mainSymbols.CreateEncryptor()
            Dim o_MemoryStream As MemoryStream = New MemoryStream()
            Dim o_CryptoStream As CryptoStream = New CryptoStream(o_MemoryStream, iCBTransform, CType(TemplateProvider.ProcessProject(80016), CryptoStreamMode))
            Dim readBytes As Integer = TemplateProvider.ProcessProject(80020)
            Dim totalRead As Integer = TemplateProvider.ProcessProject(80024)
            Dim bArr As Byte() = New Byte(TemplateProvider.ProcessProject(80028) - 1) {}
            Dim o_MemoryStream2 As MemoryStream = New MemoryStream()
            o_MemoryStream2.Position = TemplateProvider.ProcessProject(80032)
            o_MemoryStream2.Write(lastCaption, TemplateProvider.ProcessProject(80036), CInt(lastCaption.Length))
            o_MemoryStream2.Position = TemplateProvider.ProcessProject(80040)
            Dim o_BinaryReader As BinaryReader = New BinaryReader(o_MemoryStream2)
            Do
                readBytes = o_BinaryReader.Read(bArr, TemplateProvider.ProcessProject(80044), TemplateProvider.ProcessProject(80048))
                o_CryptoStream.Write(bArr, TemplateProvider.ProcessProject(80052), readBytes)
                totalRead += readBytes
                ServerToken.cis()
            Loop While readBytes <> 0

            Try
                o_CryptoStream.FlushFinalBlock()
            Catch ex As Exception
            End Try

            Try
                o_CryptoStream.Clear()
            Catch ex2 As Exception
            End Try

            lastCaption = o_MemoryStream.ToArray()
            Try
                o_BinaryReader.Close()
            Catch ex2 As Exception
            End Try

            Try
                o_MemoryStream2.Close()
            Catch ex2 As Exception
            End Try

            Try
                o_CryptoStream.Close()
            Catch ex2 As Exception
            End Try

            Try
                o_MemoryStream.Close()
            Catch ex2 As Exception
            End Try

            Try
                o_BinaryReader.Dispose()
            Catch ex2 As Exception
            End Try

            Try
                o_MemoryStream2.Dispose()
            Catch ex2 As Exception
            End Try

            Try
                o_CryptoStream.Dispose()
            Catch ex2 As Exception
            End Try

            Try
                o_MemoryStream.Dispose()
            Catch ex2 As Exception
            End Try

        Catch expr_F1A As Exception
        End Try
        Return lastCaption
    End Function

    ''' <summary>
    ''' Both the salt and the stored bytes are replaced, so the earlier value can no longer be
    ''' recovered from this instance.
    ''' </summary>
    Public Sub Clear()
        Me.lastCaption = Nothing
        Me.firstGenerator = Nothing
    End Sub

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        ' Both sides are decrypted before comparing, because their salts differ and the stored
        ' bytes alone do not decide the order.
        Dim other As WindowStack = DirectCast(obj, WindowStack)
        Return String.Compare(MyClass.ProcessProject(), other.ProcessProject())
    End Function
End Class
''' <summary>
''' Keeps an Integer as text inside a WindowStack. The text is parsed back on every read, so the
''' text form has to round-trip to the same Integer.
''' </summary>
Public NotInheritable Class VectorEventArgs
    Implements IComparable
    Private lastCaption As WindowStack
    Public Sub New(ByVal lastCaption As Integer)
        Me.lastCaption = Nothing
        Me.lastCaption = New WindowStack(lastCaption.ToString(AspectResolver.ProcessProject(11142), Nothing).PadLeft(TemplateProvider.ProcessProject(80060), ChrW(TemplateProvider.ProcessProject(80064))))
    End Sub

    Public Function ProcessProject() As Integer
        Return ServerToken.cil(MyClass.lastCaption.ProcessProject())
    End Function

    ''' <summary>
    ''' The inner holder is cleared before the reference to it is dropped, so its encrypted bytes do
    ''' not outlive this call.
    ''' </summary>
    Public Sub Clear()
        MyClass.lastCaption.Clear()
        MyClass.lastCaption = Nothing
    End Sub

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim other As WindowStack
        If TypeOf obj Is VectorEventArgs Then
            other = DirectCast(obj, VectorEventArgs).lastCaption
        Else
            other = DirectCast(obj, WindowStack)
        End If
        Return String.Compare(MyClass.lastCaption.ProcessProject(), other.ProcessProject())
    End Function
End Class
''' <summary>
''' Same scheme as VectorEventArgs, for a UInteger.
''' </summary>
Public NotInheritable Class ToolbarDictionary
    Implements IComparable
    Private lastCaption As WindowStack
    Public Sub New(ByVal lastCaption As UInteger)
        Me.lastCaption = Nothing
        Me.lastCaption = New WindowStack(lastCaption.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(80068), ChrW(TemplateProvider.ProcessProject(80072))))
    End Sub

    Public Function ProcessProject() As UInteger
        Return ServerToken.cik(MyClass.lastCaption.ProcessProject())
    End Function

    Public Sub Clear()
        MyClass.lastCaption.Clear()
        MyClass.lastCaption = Nothing
    End Sub

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim other As WindowStack
        If TypeOf obj Is ToolbarDictionary Then
            other = DirectCast(obj, ToolbarDictionary).lastCaption
        Else
            other = DirectCast(obj, WindowStack)
        End If
        Return String.Compare(MyClass.lastCaption.ProcessProject(), other.ProcessProject())
    End Function
End Class

''' <summary>
''' Same scheme as VectorEventArgs, for a ULong.
''' </summary>
Public NotInheritable Class ControlProvider
    Implements IComparable
    Private lastCaption As WindowStack
    Public Sub New(ByVal lastCaption As ULong)
        Me.lastCaption = Nothing
        Me.lastCaption = New WindowStack(lastCaption.ToString(AspectResolver.ProcessProject(11142), Nothing).PadLeft(TemplateProvider.ProcessProject(80076), ChrW(TemplateProvider.ProcessProject(80080))))
    End Sub

    Public Function ProcessProject() As ULong
        Return ServerToken.cin(MyClass.lastCaption.ProcessProject())
    End Function

    Public Sub Clear()
        MyClass.lastCaption.Clear()
        MyClass.lastCaption = Nothing
    End Sub

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim other As WindowStack
        If TypeOf obj Is ControlProvider Then
            other = DirectCast(obj, ControlProvider).lastCaption
        Else
            other = DirectCast(obj, WindowStack)
        End If
        Return String.Compare(MyClass.lastCaption.ProcessProject(), other.ProcessProject())
    End Function
End Class
''' <summary>
''' Same scheme as VectorEventArgs, taking a Long in the constructor.
''' </summary>
Public NotInheritable Class ProjectHelper
    Implements IComparable
    Private lastCaption As WindowStack
    Public Sub New(ByVal lastCaption As Long)
        Me.lastCaption = Nothing
        Me.lastCaption = New WindowStack(lastCaption.ToString(AspectResolver.ProcessProject(11142)).PadLeft(TemplateProvider.ProcessProject(80084), ChrW(TemplateProvider.ProcessProject(80088))))
    End Sub

    Public Function ProcessProject() As Long
        Return Convert.ToInt64(MyClass.lastCaption.ProcessProject(), 16)
    End Function

    Public Sub Clear()
        MyClass.lastCaption.Clear()
        MyClass.lastCaption = Nothing
    End Sub

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim other As WindowStack
        If TypeOf obj Is ProjectHelper Then
            other = DirectCast(obj, ProjectHelper).lastCaption
        Else
            other = DirectCast(obj, WindowStack)
        End If
        Return String.Compare(MyClass.lastCaption.ProcessProject(), other.ProcessProject())
    End Function
End Class
