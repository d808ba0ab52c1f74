Imports System.IO
Imports System.IO.Compression
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Security.Cryptography

''' <summary>
''' The program's shared helpers: text, hex and hash helpers, file and image helpers, the
''' resource package, and the UI pump that loops call on every pass. The names are the ones the
''' callers use; several are other names for the same helper.
''' </summary>
Friend NotInheritable Class ServerToken

    Private Shared package As BuilderSettings = Nothing

    Private Shared ReadOnly packageLock As New Object()

    Private Shared ReadOnly fonts As New Dictionary(Of Single, Font)()

    Private Shared ReadOnly randomBytes As New Random()

#Region "Text"

    ''' <summary>
    ''' Text passes through unchanged. Hidden strings stay as they are.
    ''' </summary>
    Friend Shared Function DeployPackage(ByVal text As String) As String
        Return text
    End Function

    ''' <summary>
    ''' Label text; passes through unchanged like DeployPackage.
    ''' </summary>
    Friend Shared Function CloneTreeNode(ByVal text As String) As String
        Return DeployPackage(text)
    End Function

    ''' <summary>
    ''' The program's text for a key from its resource table; a key the table does not hold is
    ''' its own text.
    ''' </summary>
    Friend Shared Function GetText(ByVal text As String) As String
        Return If(My.Resources.ResourceManager.GetString(text), DeployPackage(text))
    End Function

    Friend Shared Function ResourcePath(ByVal text As String) As String
        Return DeployPackage(text)
    End Function

    Friend Shared Function GetResource(ByVal text As String) As String
        Return DeployPackage(text)
    End Function

    ''' <summary>
    ''' The header of a button's tooltip: its tooltip text when useTooltip is set and the tooltip
    ''' is not empty, otherwise the button text.
    ''' </summary>
    Friend Shared Function FormatHeader(ByVal text As String, ByVal tooltip As String, ByVal useTooltip As Boolean) As String
        If useTooltip AndAlso Not String.IsNullOrEmpty(tooltip) Then Return tooltip
        Return text
    End Function

    ''' <summary>
    ''' One line of a text entry (see chy) as text.
    ''' </summary>
    Friend Shared Function GenerateConfig(ByVal line As Byte()) As String
        Return System.Text.Encoding.UTF8.GetString(line)
    End Function

    ''' <summary>
    ''' A fixed-width name field as text; the zero bytes that pad the field are dropped.
    ''' </summary>
    Friend Shared Function GetString(ByVal data As Byte()) As String
        Return System.Text.Encoding.UTF8.GetString(data).TrimEnd(ControlChars.NullChar)
    End Function

    ''' <summary>
    ''' Progress as a whole percentage with a percent sign, for example 3 of 12 gives "25%".
    ''' </summary>
    Friend Shared Function GenerateConfig(ByVal value As Long, ByVal maximum As Long) As String
        Return CInt(Math.Floor(ProcessProject(value, maximum))).ToString() & "%"
    End Function

    ''' <summary>
    ''' Progress in percent, 0 to 100. A maximum of 0 or less counts as no progress.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal value As Long, ByVal maximum As Long) As Double
        If maximum <= 0 Then Return 0
        Return value * 100.0 / maximum
    End Function

#End Region

#Region "Hex, numbers and hashes"

    ''' <summary>
    ''' Bytes as upper-case hex, two digits per byte.
    ''' </summary>
    Friend Shared Function chx(ByVal data As Byte()) As String
        Return BitConverter.ToString(data).Replace("-", "")
    End Function

    ''' <summary>
    ''' Hex text, two digits per byte, back to bytes. Text that is not hex throws.
    ''' </summary>
    Friend Shared Function cih(ByVal hex As String) As Byte()
        Dim result As Byte() = New Byte(hex.Length \ 2 - 1) {}
        For index As Integer = 0 To result.Length - 1
            result(index) = Convert.ToByte(hex.Substring(index * 2, 2), 16)
        Next
        Return result
    End Function

    Friend Shared Function AttributeSelector(ByVal hex As String) As Byte()
        Return cih(hex)
    End Function

    ''' <summary>
    ''' Hex text to a number. cik, cif, cil and cin read back what ToString with the hex format
    ''' wrote, so FFFFFFFF read by cil gives -1.
    ''' </summary>
    Friend Shared Function cik(ByVal hex As String) As UInteger
        Return Convert.ToUInt32(hex, 16)
    End Function

    Friend Shared Function cif(ByVal hex As String) As UInteger
        Return cik(hex)
    End Function

    Friend Shared Function cil(ByVal hex As String) As Integer
        Return Convert.ToInt32(hex, 16)
    End Function

    Friend Shared Function cin(ByVal hex As String) As ULong
        Return Convert.ToUInt64(hex, 16)
    End Function

    ''' <summary>
    ''' True when the text is not empty and holds hex digits only.
    ''' </summary>
    Friend Shared Function cig(ByVal text As String) As Boolean
        If String.IsNullOrEmpty(text) Then Return False
        For Each c As Char In text
            If Not Uri.IsHexDigit(c) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' The hash of a name: the one-at-a-time hash of its text.
    ''' </summary>
    Friend Shared Function GetHash(ByVal name As String) As UInteger
        Return Jenkins.OneAtATime(name)
    End Function

    ''' <summary>
    ''' count random bytes.
    ''' </summary>
    Friend Shared Function cit(ByVal count As Integer) As Byte()
        Dim result As Byte() = New Byte(count - 1) {}
        SyncLock randomBytes
            randomBytes.NextBytes(result)
        End SyncLock
        Return result
    End Function

    ''' <summary>
    ''' A hash helper: DeployPackage gives the SHA-256 of bytes, ProcessProject the same hash of
    ''' a text as hex.
    ''' </summary>
    Friend NotInheritable Class QueueSettings

        Friend Function DeployPackage(ByVal data As Byte()) As Byte()
            Using sha As New SHA256Managed()
                Return sha.ComputeHash(data)
            End Using
        End Function

        Friend Function ProcessProject(ByVal text As String) As String
            Return ServerToken.chx(Me.DeployPackage(System.Text.Encoding.UTF8.GetBytes(text)))
        End Function
    End Class

    ''' <summary>
    ''' Makes the 32-byte salt of a WindowStack: the SHA-256 of the seed, hashed again rounds
    ''' more times.
    ''' </summary>
    Friend NotInheritable Class FormLoader

        Friend Function ProcessProject(ByVal seed As Byte(), ByVal rounds As Byte) As Byte()
            Using sha As New SHA256Managed()
                Dim result As Byte() = sha.ComputeHash(seed)
                For index As Integer = 1 To rounds
                    result = sha.ComputeHash(result)
                Next
                Return result
            End Using
        End Function
    End Class

#End Region

#Region "Look-ups by plain key among protected keys"

    Friend Shared Function ProcessProject(Of TValue)(ByVal key As String, ByVal table As SortedDictionary(Of WindowStack, TValue)) As Boolean
        Return table.ContainsKey(New WindowStack(key))
    End Function

    ''' <summary>
    ''' The value for a plain key, or Nothing when the table lacks it. ciy, ciz and cix are the
    ''' same look-up for the three kinds of table.
    ''' </summary>
    Friend Shared Function ciy(Of TValue)(ByVal key As String, ByVal table As SortedDictionary(Of WindowStack, TValue)) As TValue
        Dim value As TValue = Nothing
        table.TryGetValue(New WindowStack(key), value)
        Return value
    End Function

    Friend Shared Function ciz(Of TValue)(ByVal key As String, ByVal table As SortedDictionary(Of WindowStack, TValue)) As TValue
        Return ciy(key, table)
    End Function

    Friend Shared Function cix(Of TValue)(ByVal key As String, ByVal table As SortedDictionary(Of WindowStack, TValue)) As TValue
        Return ciy(key, table)
    End Function

    ''' <summary>
    ''' These tables hash their keys by reference, so the plain key is compared with each
    ''' stored key in turn.
    ''' </summary>
    Friend Shared Function ProcessProject(Of TValue)(ByVal key As String, ByVal table As Dictionary(Of WindowStack, TValue)) As Boolean
        For Each stored As WindowStack In table.Keys
            If stored.ProcessProject() = key Then Return True
        Next
        Return False
    End Function

    Friend Shared Function cjb(Of TValue)(ByVal key As String, ByVal table As Dictionary(Of WindowStack, TValue)) As TValue
        For Each pair As KeyValuePair(Of WindowStack, TValue) In table
            If pair.Key.ProcessProject() = key Then Return pair.Value
        Next
        Return Nothing
    End Function

    Friend Shared Function ProcessProject(Of TValue)(ByVal key As UInteger, ByVal table As Dictionary(Of ToolbarDictionary, TValue)) As Boolean
        For Each stored As ToolbarDictionary In table.Keys
            If stored.ProcessProject() = key Then Return True
        Next
        Return False
    End Function

    Friend Shared Function cja(Of TValue)(ByVal key As UInteger, ByVal table As Dictionary(Of ToolbarDictionary, TValue)) As TValue
        For Each pair As KeyValuePair(Of ToolbarDictionary, TValue) In table
            If pair.Key.ProcessProject() = key Then Return pair.Value
        Next
        Return Nothing
    End Function

#End Region

#Region "UI pump and housekeeping"

    ''' <summary>
    ''' Lets the UI handle pending messages. Loops call it on every pass.
    ''' </summary>
    Friend Shared Sub cis()
        Application.DoEvents()
    End Sub

    Friend Shared Sub DoEvents()
        cis()
    End Sub

    Friend Shared Sub Pulse()
        cis()
    End Sub

    Friend Shared Sub UpdateView()
        cis()
    End Sub

    Friend Shared Sub Pause()
        cis()
    End Sub

    ''' <summary>
    ''' The sign-in check the community browser makes before it asks for the user's own files.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal owner As RegistryQueue) As Boolean
        Return CheckLogin(owner)
    End Function

    ''' <summary>
    ''' Gives target the input focus; True when it took it.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal target As Global.System.Windows.Forms.Control) As Boolean
        Return target.Focus()
    End Function

    ''' <summary>
    ''' Empties a grid's rows.
    ''' </summary>
    Friend Shared Sub ProcessProject(ByVal rows As DataGridViewRowCollection)
        rows.Clear()
    End Sub

    ''' <summary>
    ''' Frees memory after a bulk load. Always True.
    ''' </summary>
    Friend Shared Function CloneTreeNode() As Boolean
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Return True
    End Function

    Friend Shared Sub ReleaseMemory()
        CloneTreeNode()
    End Sub

    ''' <summary>
    ''' Runs when the main window starts and when it closes: releases the resource package, so
    ''' its file is closed and the next folder request opens it afresh.
    ''' </summary>
    Friend Shared Sub cia()
        SyncLock packageLock
            If package IsNot Nothing Then
                package.ReleaseImages()
                package.ClosePackage()
                package = Nothing
            End If
        End SyncLock
    End Sub

#End Region

#Region "Folders and files"

    ''' <summary>
    ''' The program's folder, ending in a separator. Data files are named relative to it.
    ''' </summary>
    Friend Shared Function ProcessProject() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>
    ''' The folder for temporary files, ending in a separator.
    ''' </summary>
    Friend Shared Function DeployPackage() As String
        Return Path.GetTempPath()
    End Function

    ''' <summary>
    ''' Reads a whole file. maximum is the largest length accepted; 0 or less accepts any length.
    ''' False, with data unchanged, when the file is missing, too long or unreadable.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal filePath As String, ByRef data As Byte(), ByVal maximum As Long) As Boolean
        Try
            If Not File.Exists(filePath) Then Return False
            If maximum > 0 AndAlso New Global.System.IO.FileInfo(filePath).Length > maximum Then Return False
            data = File.ReadAllBytes(filePath)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Friend Shared Function ReadFile(ByVal filePath As String, ByRef data As Byte(), ByVal maximum As Long) As Boolean
        Return ProcessProject(filePath, data, maximum)
    End Function

    ''' <summary>
    ''' Writes data as the whole file. An existing file is replaced only when overwrite is set.
    ''' </summary>
    Friend Shared Function SearchPage(ByVal filePath As String, ByVal data As Byte(), ByVal overwrite As Boolean) As Boolean
        Try
            If File.Exists(filePath) AndAlso Not overwrite Then Return False
            File.WriteAllBytes(filePath, data)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Friend Shared Function WriteFile(ByVal filePath As String, ByVal data As Byte(), ByVal overwrite As Boolean) As Boolean
        Return SearchPage(filePath, data, overwrite)
    End Function

    ''' <summary>
    ''' Deletes the file if present. True when no file is left at the path.
    ''' </summary>
    Friend Shared Function cir(ByVal filePath As String) As Boolean
        Try
            If File.Exists(filePath) Then File.Delete(filePath)
            Return Not File.Exists(filePath)
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region "Packing"

    ''' <summary>
    ''' Packs (GZip) a whole buffer. result is set only on success, so a caller may pass one
    ''' variable for both.
    ''' </summary>
    Friend Shared Function DeployPackage(ByVal data As Byte(), ByRef result As Byte()) As Boolean
        Dim failure As Exception = Nothing
        Return ProcessProject(data, result, True, failure)
    End Function

    ''' <summary>
    ''' Unpacks what DeployPackage(Byte(), Byte()) packed.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal data As Byte(), ByRef result As Byte()) As Boolean
        Dim failure As Exception = Nothing
        Return ProcessProject(data, result, False, failure)
    End Function

    Friend Shared Function ProcessProject(ByVal data As Byte(), ByRef result As Byte(), ByVal pack As Boolean) As Boolean
        Dim failure As Exception = Nothing
        Return ProcessProject(data, result, pack, failure)
    End Function

    ''' <summary>
    ''' Packs when pack is set, otherwise unpacks. On failure result is left as it was and
    ''' failure holds the error.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal data As Byte(), ByRef result As Byte(), ByVal pack As Boolean, ByRef failure As Exception) As Boolean
        Try
            Using output As New MemoryStream()
                If pack Then
                    Using gzip As New GZipStream(output, CompressionMode.Compress, True)
                        gzip.Write(data, 0, data.Length)
                    End Using
                Else
                    Using input As New MemoryStream(data), gzip As New GZipStream(input, CompressionMode.Decompress)
                        gzip.CopyTo(output)
                    End Using
                End If
                result = output.ToArray()
            End Using
            Return True
        Catch ex As Exception
            failure = ex
            Return False
        End Try
    End Function

#End Region

#Region "Images and fonts"

    ''' <summary>
    ''' The program's font at a size. One Font object is kept per size.
    ''' </summary>
    Friend Shared Function CloneTreeNode(ByVal size As Single) As Font
        SyncLock fonts
            Dim font As Font = Nothing
            If Not fonts.TryGetValue(size, font) Then
                font = New Font(SystemFonts.DefaultFont.FontFamily, size)
                fonts.Add(size, font)
            End If
            Return font
        End SyncLock
    End Function

    Friend Shared Function GetFont(ByVal size As Single) As Font
        Return CloneTreeNode(size)
    End Function

    Friend Shared Function DeployPackage(ByVal size As Single) As Font
        Return CloneTreeNode(size)
    End Function

    ''' <summary>
    ''' Decodes an image. The image keeps reading from stream, so the caller keeps stream open
    ''' as long as the image. On failure: Nothing, with loadError set.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal data As Byte(), ByRef loadError As Exception, ByRef stream As MemoryStream) As Image
        Try
            stream = New MemoryStream(data)
            Return Image.FromStream(stream)
        Catch ex As Exception
            loadError = ex
            stream = Nothing
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Decodes an icon. On failure: Nothing, with loadError set.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal data As Byte(), ByRef loadError As Exception) As Icon
        Try
            Using stream As New MemoryStream(data)
                Return New Icon(stream)
            End Using
        Catch ex As Exception
            loadError = ex
            Return Nothing
        End Try
    End Function

    Friend Shared Function ProcessProject(ByVal picture As Global.System.Drawing.Bitmap) As Icon
        Return Icon.FromHandle(picture.GetHicon())
    End Function

    ''' <summary>
    ''' Splits a text entry into lines at each line feed. A carriage return stays with its line.
    ''' </summary>
    Friend Shared Function chy(ByVal data As Byte()) As Byte()()
        If data Is Nothing Then Return Nothing
        Dim lines As New List(Of Byte())()
        Dim start As Integer = 0
        For index As Integer = 0 To data.Length
            If index = data.Length OrElse data(index) = 10 Then
                Dim line As Byte() = New Byte(index - start - 1) {}
                Array.Copy(data, start, line, 0, line.Length)
                lines.Add(line)
                start = index + 1
            End If
        Next
        Return lines.ToArray()
    End Function

    ''' <summary>
    ''' Scales picture to size. With keepAspect the picture is scaled to fit inside size and the
    ''' result has the scaled size.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal picture As Image, ByVal size As Size, ByVal keepAspect As Boolean) As Image
        If picture Is Nothing Then Return Nothing
        Dim width As Integer = size.Width
        Dim height As Integer = size.Height
        If keepAspect Then
            Dim scale As Double = Math.Min(size.Width / picture.Width, size.Height / picture.Height)
            width = Math.Max(1, CInt(picture.Width * scale))
            height = Math.Max(1, CInt(picture.Height * scale))
        End If
        Dim result As New Global.System.Drawing.Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(result)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(picture, 0, 0, width, height)
        End Using
        Return result
    End Function

    Friend Shared Function ResizeImage(ByVal picture As Image, ByVal size As Size, ByVal keepAspect As Boolean) As Image
        Return ProcessProject(picture, size, keepAspect)
    End Function

    Friend Shared Function Resize(ByVal picture As Image, ByVal size As Size, ByVal keepAspect As Boolean) As Image
        Return ProcessProject(picture, size, keepAspect)
    End Function

    ''' <summary>
    ''' Cuts the rectangle x, y, width, height out of a picture (a frame of a sprite sheet).
    ''' </summary>
    Friend Shared Function PrintForm(ByVal picture As Image, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer) As Image
        Dim result As New Global.System.Drawing.Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(result)
            g.DrawImage(picture, New Rectangle(0, 0, width, height), New Rectangle(x, y, width, height), GraphicsUnit.Pixel)
        End Using
        Return result
    End Function

    ''' <summary>
    ''' A copy of picture drawn at the given opacity, 0 to 1.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal picture As Image, ByVal opacity As Single) As Image
        Dim result As New Global.System.Drawing.Bitmap(picture.Width, picture.Height)
        Using g As Graphics = Graphics.FromImage(result)
            DrawWithOpacity(g, picture, 0, 0, opacity)
        End Using
        Return result
    End Function

    ''' <summary>
    ''' A copy of baseImage with overlayImage drawn over it at the top left, each at its own
    ''' opacity, 0 to 1. The result has the size of baseImage.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal baseImage As Image, ByVal overlayImage As Image, ByVal baseOpacity As Single, ByVal overlayOpacity As Single) As Image
        Dim result As New Global.System.Drawing.Bitmap(baseImage.Width, baseImage.Height)
        Using g As Graphics = Graphics.FromImage(result)
            DrawWithOpacity(g, baseImage, 0, 0, baseOpacity)
            DrawWithOpacity(g, overlayImage, 0, 0, overlayOpacity)
        End Using
        Return result
    End Function

    ''' <summary>
    ''' A copy of baseImage with overlayImage drawn over it at x, y.
    ''' </summary>
    Friend Shared Function Overlay(ByVal baseImage As Image, ByVal overlayImage As Image, ByVal x As Integer, ByVal y As Integer) As Image
        Dim result As New Global.System.Drawing.Bitmap(baseImage)
        Using g As Graphics = Graphics.FromImage(result)
            g.DrawImage(overlayImage, x, y, overlayImage.Width, overlayImage.Height)
        End Using
        Return result
    End Function

    Private Shared Sub DrawWithOpacity(ByVal g As Graphics, ByVal picture As Image, ByVal x As Integer, ByVal y As Integer, ByVal opacity As Single)
        Using attributes As New ImageAttributes()
            attributes.SetColorMatrix(New ColorMatrix() With {.Matrix33 = opacity})
            g.DrawImage(picture, New Rectangle(x, y, picture.Width, picture.Height), 0, 0, picture.Width, picture.Height, GraphicsUnit.Pixel, attributes)
        End Using
    End Sub

#End Region

#Region "Resource package"

    ''' <summary>
    ''' The program's resource package, opened from its file in the program's folder when first
    ''' needed and again while it is not loaded.
    ''' </summary>
    Private Shared Function OpenPackage() As BuilderSettings
        SyncLock packageLock
            If package Is Nothing OrElse Not package.IsLoaded() Then
                package = New BuilderSettings(ProcessProject() & DeployPackage(AspectResolver.ProcessProject(4453)))
            End If
            Return package
        End SyncLock
    End Function

    ''' <summary>
    ''' A folder of the resource package by name or path. Where the package or the folder is
    ''' absent this is an empty folder, never Nothing.
    ''' </summary>
    Friend Shared Function cip(ByVal name As String) As BuilderSettings.DockingPaneEditor
        Dim owner As BuilderSettings = OpenPackage()
        Dim folder As BuilderSettings.DockingPaneEditor = owner.FindFolder(name)
        If folder Is Nothing Then
            ' An all-zero record reads as a folder with an empty name, no images and no folders.
            folder = New BuilderSettings.DockingPaneEditor(New IconToken.DirectoryFactory(New Byte(63) {}), owner)
        End If
        Return folder
    End Function

    Friend Shared Function cio(ByVal name As String) As BuilderSettings.DockingPaneEditor
        Return cip(name)
    End Function

    Friend Shared Function OpenFolder(ByVal name As String) As BuilderSettings.DockingPaneEditor
        Return cip(name)
    End Function

    Friend Shared Function GetArchive(ByVal name As String) As BuilderSettings.DockingPaneEditor
        Return cip(name)
    End Function

    Friend Shared Function OpenResource(ByVal name As String) As BuilderSettings.DockingPaneEditor
        Return cip(name)
    End Function

    Friend Shared Function Load(ByVal name As String) As BuilderSettings.DockingPaneEditor
        Return cip(name)
    End Function

#End Region

#Region "Network"

    ''' <summary>
    ''' The guard before every network operation. The host stays hidden and nothing is sent:
    ''' the answer is always False.
    ''' </summary>
    Friend Shared Function cic(ByVal host As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Resolves the address of a download from its parts. Nothing is sent, so no address is
    ''' resolved: False, with address and failure left as they were.
    ''' </summary>
    Friend Shared Function ProcessProject(ByVal host As String, ByVal target As String, ByRef address As String, ByRef failure As Exception) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Downloads url to filePath in the modal download window. True when the window closes with
    ''' OK.
    ''' </summary>
    Friend Shared Function DeployPackage(ByVal displayName As String, ByVal filePath As String, ByRef url As String, ByVal fileSize As Integer, ByVal markFile As Boolean) As Boolean
        Using window As New BookmarkManager(displayName, filePath, url, fileSize, markFile)
            Return window.ShowDialog() = DialogResult.OK
        End Using
    End Function

#End Region

End Class
