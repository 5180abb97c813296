Module basGeneral

	''' <summary>
	''' Extensions of files that are not text: programs, libraries, archives, images, audio, video,
	''' office documents and the like. Each is wrapped in bars, so a lookup matches it whole.
	''' </summary>
	Private BINARY_EXTENSIONS As String = "|exe|dll|com|sys|msi|bin|obj|lib|so|class|jar|pyc|iso|img|dmg|zip|rar|7z|gz|tar|bz2|xz|cab|jpg|jpeg|png|gif|bmp|ico|tif|tiff|webp|psd|mp3|wav|ogg|flac|wma|aac|m4a|mp4|avi|mkv|mov|wmv|flv|mpg|mpeg|pdf|doc|docx|xls|xlsx|ppt|pptx|odt|ods|odp|mdb|db|ttf|otf|woff|"

	''' <summary>
	''' The n-th piece (1 is the first) of the text split on the marker, "" when there is none.
	''' </summary>
	Public Function Get_Part(ByVal s As String, ByVal marker As String, ByVal n As Integer) As String
		Dim parts() As String = Split(s, marker)
		If n < 1 Or n > parts.Length Then Return ""
		Return parts(n - 1)
	End Function

	''' <summary>
	''' The file's name without its folder. Both "/" and "\" separate folders.
	''' </summary>
	Public Function Filename_Only(ByVal path As String) As String
		Return Mid(path, InStrRev(Replace(path, "\", "/"), "/") + 1)
	End Function

	''' <summary>
	''' The extension without its dot, for example "txt" for "a.txt", and "" when there is none.
	''' </summary>
	Public Function GetFileExtension(ByVal fn As String) As String
		If InStrRev(fn, ".") = 0 Then Return ""
		Return Mid(fn, InStrRev(fn, ".") + 1)
	End Function

	Public Function IsBinaryExtension(ByVal fn As String) As Boolean
		Return InStr(BINARY_EXTENSIONS, "|" & LCase(GetFileExtension(fn)) & "|") > 0
	End Function

	Public Function ReplaceAnyCase(ByVal s As String, ByVal find As String, ByVal replaceWith As String) As String
		Return Replace(s, find, replaceWith, 1, -1, CompareMethod.Text)
	End Function

	''' <summary>
	''' Creates the folder and any missing parents; an existing folder is left as it is. The caller
	''' checks afterwards that the folder exists.
	''' </summary>
	Sub MakeADir(ByVal path As String)
		On Error Resume Next
		IO.Directory.CreateDirectory(path)
	End Sub

	Sub KillAFile(ByVal path As String)
		If IO.File.Exists(path) Then IO.File.Delete(path)
	End Sub

	''' <summary>
	''' The current date and time as digits, safe in a file name, for example 20261214 and 194501.
	''' </summary>
	Public Function Date_String() As String
		Return Format(Now, "yyyyMMdd")
	End Function

	Public Function Time_String() As String
		Return Format(Now, "HHmmss")
	End Function

	''' <summary>
	''' Writes the whole text to the file, replacing what was there. Every caller passes "", False,
	''' False for the last three arguments, which ask for nothing more.
	''' </summary>
	Sub SaveTextToFile(ByVal strData As String, ByVal FullPath As String, ByVal ErrInfo As String, ByVal Option1 As Boolean, ByVal Option2 As Boolean)
		IO.File.WriteAllText(FullPath, strData)
	End Sub

	Public Function GetFileContents(ByVal FullPath As String, ByVal ErrInfo As String) As String
		Return IO.File.ReadAllText(FullPath)
	End Function

	''' <summary>
	''' Hands the address to the system, which opens it in the browser.
	''' </summary>
	Sub OpenURL(ByVal url As String)
		Process.Start(url)
	End Sub

End Module
