''' <summary>
''' Scans a folder into the module's shared state, groups its files by size and lists them largest
''' first, with the extension lists each file's type is in.
''' </summary>
Module Example

    Sub Main(args As String())
        ' Defaults to the current directory; the scan below recurses into every subdirectory.
        startPath = If(args.Length > 0, args(0), IO.Directory.GetCurrentDirectory())
        For Each path In IO.Directory.EnumerateFiles(startPath, "*", IO.SearchOption.AllDirectories)
            Dim size As Long = New IO.FileInfo(path).Length
            scannedFiles += 1
            scannedSize += size
            ' Groups files by exact byte length, creating the list when a size's first file
            ' appears.
            If Not ScannedResult.ContainsKey(size) Then ScannedResult(size) = New List(Of String)
            ScannedResult(size).Add(path)
        Next

        ' DescComparer orders the stringified sizes numerically, largest first, so "2000" precedes
        ' "100".
        finalResult = New SortedDictionary(Of String, List(Of String))(New DescComparer)
        For Each group In ScannedResult
            finalResult.Add(group.Key.ToString(), group.Value)
        Next

        Dim lists As New Dictionary(Of String, String) From {
            {"AUDIO", AUDIO}, {"VIDEOS", VIDEOS}, {"IMAGES", IMAGES},
            {"DOCS", DOCS}, {"APPS", APPS}, {"COMED", COMED}}
        Console.WriteLine($"{EFN} {MAIN_VER}.{BUILD_VER} (c) {COPYRIGHT} {HOMEPAGE}")
        Console.WriteLine($"{scannedFiles} files, {scannedSize} bytes")
        For Each group In finalResult
            For Each path In group.Value
                Dim ext = IO.Path.GetExtension(path).TrimStart("."c).ToLower()
                ' Lists are lowercase and dot-bounded, so this matches whole entries only; "mod"
                ' yields AUDIO,VIDEOS, and files without an extension get none.
                Dim types = lists.Keys.Where(Function(name) ext <> "" AndAlso lists(name).Contains("." & ext & "."))
                ' Tab-separated: size, matching list names (maybe empty), path.
                Console.WriteLine($"{group.Key}{vbTab}{String.Join(",", types)}{vbTab}{path}")
            Next
        Next
    End Sub

End Module
