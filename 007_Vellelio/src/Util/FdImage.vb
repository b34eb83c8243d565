' Shared image helpers: conversions between Image, Icon and byte arrays, proportional resizing,
' file-dialog filter strings, and lookup of the icon registered for a file extension. Icon
' producers take a native icon handle, copy it with Icon.FromHandle(...).Clone and then free the
' handle with the private DestroyIcon, so the returned Icon outlives the handle. ResizeToSize
' picks a scale factor and hands off to ResizeToWidth or ResizeToHeight, which compute the missing
' side with integer division. The filter helpers build a fresh nested editor on each call, because
' the members they read are protected on the System.Drawing.Design editors.
Namespace Util

    Public MustInherit Class FdImage

#Region " Methods "

#Region " Shared "

#Region " Convert "

        ''' <summary>
        ''' Frees a native icon handle; it is called on each handle from GetHicon or ExtractIcon
        ''' after that handle has been cloned.
        ''' </summary>
        Private Declare Function DestroyIcon Lib "user32" (ByVal hIcon As IntPtr) As Boolean

        ''' <summary>
        ''' Converte un'immagine in Icon.
        ''' </summary>
        ''' <param name="image">Immagine da convertire.</param>
        ''' <remarks>
        ''' <revision version="1.7.3347" date="12/08/2009">
        ''' </revision>
        ''' </remarks>
        Public Shared Function ToIcon(ByVal image As Image) As Icon

            Dim sourceBitmap As New Bitmap(image)
            Dim pointer As IntPtr = sourceBitmap.GetHicon
            ' GetHicon gives a native icon that the caller must free. Icon.FromHandle does not own
            ' that handle, so Clone makes an independent Icon before the handle is destroyed on
            ' the next line; swapping these two steps would clone a freed handle.
            Dim newIcon As Icon = CType(Icon.FromHandle(pointer).Clone, Icon)
            DestroyIcon(pointer)
            sourceBitmap.Dispose()

            Return newIcon

        End Function

        Public Shared Sub SaveIconToFile(ByVal icon As Icon, ByVal file As String)
            ' File.Create replaces any existing file at that path.
            Dim fs As System.IO.Stream = System.IO.File.Create(file)
            icon.Save(fs)
            fs.Close()
        End Sub

        ''' <summary>
        ''' Converte l'immagine in vettore di bytes.
        ''' </summary>
        ''' <param name="image">Immagine da convertire.</param>
        ''' <remarks>
        ''' <revision version="1.7.3347" date="12/08/2009">
        ''' </revision>
        ''' </remarks>
        Public Shared Function ToByteArray(ByVal image As Image) As Byte()

            ' No image gives no bytes, as .NET's ImageConverter answers (Mono's answers a text).
            If image Is Nothing Then Return New Byte() {}
            ' The bytes the ImageConverter returns are the form that FromByteArray reads back
            ' through the same converter.
            Dim converter As New ImageConverter()
            Return CType(converter.ConvertTo(image, GetType(Byte())), Byte())

        End Function
        ''' <summary>
        ''' Converte un'array di bytes in Immagine.
        ''' </summary>
        ''' <param name="byteArray">Immagine espressa in vettore di bytes.</param>
        ''' <remarks>
        ''' <revision version="1.7.3347" date="12/08/2009">
        ''' </revision>
        ''' </remarks>
        Public Shared Function FromByteArray(ByVal byteArray() As Byte) As Image

            ' An empty array maps back to Nothing, mirroring ToByteArray, which gives an empty
            ' array for Nothing.
            If byteArray.Length = 0 Then
                Return Nothing
            Else
                Dim converter As New ImageConverter()
                Return CType(converter.ConvertFrom(byteArray), Image)
            End If
        End Function

#End Region

#Region " Resize "

        ''' <summary>
        ''' Ridefinisce l'immagine alla nuova area indicata mantenendo le proporzioni.
        ''' </summary>
        ''' <param name="image">Immagine da ridimensionare.</param>
        ''' <param name="width">Larghezza del nuovo contenitore.</param>
        ''' <param name="height">Altezza del nuovo contenitore.</param>
        ''' <remarks>
        ''' <revision version="1.7.3347" date="12/08/2009">
        ''' </revision>
        ''' </remarks>
        Public Shared Function ResizeToSize(ByVal image As Image, ByVal width As Integer, ByVal height As Integer) As Bitmap

            Dim scaleWidth As Double
            Dim scaleHeight As Double

            ' The scale factors are Double so that fractions survive: fitting 400x200 into 100x100
            ' gives 0.25 across and 0.5 down.
            scaleWidth = CDbl(width) / image.Width
            scaleHeight = CDbl(height) / image.Height

            ' The smaller factor wins so that both sides fit the box. For 400x200 into 100x100,
            ' the width factor 0.25 is smaller, so the else branch yields 100x50; 200x400 takes
            ' this branch and yields 50x100. Equal factors also take this branch, and images
            ' smaller than the box are enlarged.
            If scaleWidth >= scaleHeight Then
                ' image.Height * scaleHeight is the requested height with floating-point error,
                ' which CInt rounds away.
                Return ResizeToHeight(image, CInt(image.Height * scaleHeight))
            Else
                Return ResizeToWidth(image, CInt(image.Width * scaleWidth))
            End If

        End Function
        ''' <summary>
        ''' Ridefinisce l'immagine alla nuova larghezza mantenendo le proporzioni.
        ''' </summary>
        ''' <param name="image">Immagine da ridimensionare.</param>
        ''' <param name="width">Nuova larghezza.</param>
        ''' <remarks>
        ''' <revision version="1.7.3347" date="12/08/2009">
        ''' </revision>
        ''' </remarks>
        Public Shared Function ResizeToWidth(ByVal image As Image, ByVal width As Integer) As Bitmap

            ' The height comes from integer division, which truncates: 300x200 to width 100 gives
            ' 100*200\300 = 66. A target that truncates to 0 makes the Bitmap constructor throw.
            Return New Bitmap(image, width, (width * image.Height) \ image.Width)

        End Function
        ''' <summary>
        ''' Ridefinisce l'immagine alla nuova altezza mantenendo le proporzioni.
        ''' </summary>
        ''' <param name="image">Immagine da ridimensionare.</param>
        ''' <param name="height">Nuova altezza.</param>
        ''' <remarks>
        ''' <revision version="1.7.3347" date="12/08/2009">
        ''' </revision>
        ''' </remarks>
        Public Shared Function ResizeToHeight(ByVal image As Image, ByVal height As Integer) As Bitmap

            ' Mirror of ResizeToWidth: width = height * image.Width \ image.Height, so 400x200 to
            ' height 50 gives 100x50.
            Return New Bitmap(image, (height * image.Width) \ image.Height, height)

        End Function

#End Region

#Region " Entry filter "

        Public Shared Function GetImageBitmapMetafileFilterEntry() As String

            Dim image As New FdImageEditor
            Dim bitmap As New FdBitmapEditor
            Dim meta As New FdMetafileEditor

            ' Each entry already holds a description and its pattern separated by "|", so joining
            ' the three with "|" yields a FileDialog.Filter string with three choices, in image,
            ' bitmap, metafile order.
            Return image.FdGetFilterEntry & "|" & bitmap.FdGetFilterEntry & "|" & meta.FdGetFilterEntry

        End Function
        ''' <summary>
        ''' Each getter builds a throwaway editor just to reach one protected member through its
        ''' public wrapper, so no state is kept between calls.
        ''' </summary>
        Public Shared Function GetImageFilterEntry() As String

            Dim image As New FdImageEditor
            Return image.FdGetFilterEntry

        End Function
        Public Shared Function GetImageExtension() As String()

            Dim image As New FdImageEditor
            Return image.FdGetExtension

        End Function
        Public Shared Function GetImageFileDialogDescription() As String

            Dim image As New FdImageEditor
            Return image.FdGetFileDialogDescription

        End Function

        Public Shared Function GetBitmapFilterEntry() As String

            Dim bitmap As New FdBitmapEditor
            Return bitmap.FdGetFilterEntry

        End Function
        Public Shared Function GetBitmapExtension() As String()

            Dim bitmap As New FdBitmapEditor
            Return bitmap.FdGetExtension

        End Function
        Public Shared Function GetBitmapFileDialogDescription() As String

            Dim bitmap As New FdBitmapEditor
            Return bitmap.FdGetFileDialogDescription

        End Function

        Public Shared Function GetMetafileFilterEntry() As String

            Dim meta As New FdMetafileEditor
            Return meta.FdGetFilterEntry

        End Function
        Public Shared Function GetMetafileExtension() As String()

            Dim meta As New FdMetafileEditor
            Return meta.FdGetExtension

        End Function
        Public Shared Function GetMetafileFileDialogDescription() As String

            Dim meta As New FdMetafileEditor
            Return meta.FdGetFileDialogDescription

        End Function

#End Region

#Region " Retrieve Icon Associated To A File Extension "

        ''' <summary>
        ''' Restituisce (delle risorse del sistema) l'icona associata all'estensione specificata.
        ''' </summary>
        ''' <param name="fileExtension">L'estensione del file.</param>
        ''' <example>
        ''' Dim icon As Icon = GetIconFromFileExtension("pdf")
        ''' </example>
        ''' <remarks>
        ''' <revision version="1.7.3347" date="12/08/2009">
        ''' </revision>
        ''' </remarks>
        Public Shared Function GetFileExtensionIcon(ByVal fileExtension As String) As Icon

            Dim iconFileName As String = ""
            Dim iconIndex As Integer
            ' The extension is expected without its dot: "pdf" opens the HKEY_CLASSES_ROOT key
            ' ".pdf".
            Dim registryExtension As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("." & fileExtension)
            If Not registryExtension Is Nothing Then
                ' The default value names the class key whose DefaultIcon subkey holds the icon
                ' location; an empty name skips that lookup.
                Dim registryFile As String = CStr(registryExtension.GetValue(String.Empty))
                registryExtension.Close()
                Dim registryIcon As Microsoft.Win32.RegistryKey = Nothing
                If Not String.IsNullOrEmpty(registryFile) Then registryIcon = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(registryFile & "\DefaultIcon")
                If Not registryIcon Is Nothing Then
                    Dim registryValue As String = registryIcon.GetValue(String.Empty).ToString
                    registryIcon.Close()
                    ' DefaultIcon holds "file,index": "app.exe,3" gives file "app.exe" and index
                    ' 3, and without a comma the index stays 0.
                    iconFileName = registryValue.Split(CChar(","))(0)
                    If registryValue.Contains(",") Then iconIndex = CInt(registryValue.Split(CChar(","))(1))
                End If
            End If
            ' When no registered icon file was found, the first icon of shell32.dll in the system
            ' directory is used instead.
            If iconFileName = String.Empty Then
                iconFileName = System.Environment.SystemDirectory & System.IO.Path.DirectorySeparatorChar & "shell32.dll"
                iconIndex = 0
            End If
            Dim iconHandle As IntPtr = Vellelio.Api.FdFile.ExtractIcon(Nothing, iconFileName, iconIndex)
            ' Same clone-then-destroy order as ToIcon, so the returned Icon stays valid after the
            ' native handle is freed.
            Dim extractedIcon As Icon = CType(System.Drawing.Icon.FromHandle(iconHandle).Clone, Icon)
            DestroyIcon(iconHandle)
            Return extractedIcon

        End Function

#End Region

#End Region

#End Region

#Region " Editors "

        ''' <summary>
        ''' Exposes ImageEditor's protected GetExtensions, GetFileDialogDescription and shared
        ''' CreateFilterEntry through public wrappers that FdImage can call.
        ''' </summary>
        Private Class FdImageEditor
            Inherits System.Drawing.Design.ImageEditor

#Region " Methods "

            Public Function FdGetExtension() As String()

                Return MyBase.GetExtensions

            End Function
            Public Function FdGetFileDialogDescription() As String

                Return MyBase.GetFileDialogDescription

            End Function
            Public Function FdGetFilterEntry() As String

                Return System.Drawing.Design.ImageEditor.CreateFilterEntry(Me)

            End Function

#End Region

        End Class

        ''' <summary>
        ''' Same wrappers over BitmapEditor; CreateFilterEntry is reached through ImageEditor, its
        ''' base class.
        ''' </summary>
        Private Class FdBitmapEditor
            Inherits System.Drawing.Design.BitmapEditor

#Region " Methods "

            Public Function FdGetExtension() As String()

                Return MyBase.GetExtensions

            End Function
            Public Function FdGetFileDialogDescription() As String

                Return MyBase.GetFileDialogDescription

            End Function
            Public Function FdGetFilterEntry() As String

                Return System.Drawing.Design.ImageEditor.CreateFilterEntry(Me)

            End Function

#End Region

        End Class

        ''' <summary>
        ''' Same wrappers over MetafileEditor, which also derives from ImageEditor.
        ''' </summary>
        Private Class FdMetafileEditor
            Inherits System.Drawing.Design.MetafileEditor

#Region " Methods "

            Public Function FdGetExtension() As String()

                Return MyBase.GetExtensions

            End Function
            Public Function FdGetFileDialogDescription() As String

                Return MyBase.GetFileDialogDescription

            End Function
            Public Function FdGetFilterEntry() As String

                Return System.Drawing.Design.ImageEditor.CreateFilterEntry(Me)

            End Function

#End Region

        End Class

#End Region

    End Class

End Namespace
