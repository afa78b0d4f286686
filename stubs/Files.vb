' Replaces ixnoviaUniversal.Files and dekodiUniversal.Files, the maker's path helpers (PathAdjust under both
' names, SplitFileName in ixnoviaUniversal): a working replacement on System.IO.Path. The dekodiUniversal name
' inherits the ixnoviaUniversal one.

Namespace ixnoviaUniversal

  Public Class Files

    Public Structure SplitFileNameResult
      ''' <summary>The file name without folder and extension.</summary>
      Public FileName As String
      ''' <summary>The extension without the dot ("" when there is none).</summary>
      Public Extension As String
    End Structure

    ''' <summary>
    ''' A configured folder trimmed, with environment variables (%NAME%) replaced and without a trailing
    ''' separator, since the callers append "\" and a name. "" stays ""; a root folder ("C:\", "/") stays as it is.
    ''' </summary>
    Public Shared Function PathAdjust(ByVal Path As String) As String
      Dim Result As String = Environment.ExpandEnvironmentVariables(Path.Trim)
      Dim WithoutSeparator As String = Result.TrimEnd("\"c, "/"c)
      If WithoutSeparator.Length = 0 OrElse WithoutSeparator.EndsWith(":") Then Return Result
      Return WithoutSeparator
    End Function

    Public Shared Function SplitFileName(ByVal FullFileName As String) As SplitFileNameResult
      Dim Result As New SplitFileNameResult
      Result.FileName = System.IO.Path.GetFileNameWithoutExtension(FullFileName)
      Result.Extension = System.IO.Path.GetExtension(FullFileName).TrimStart("."c)
      Return Result
    End Function

  End Class

End Namespace

Namespace dekodiUniversal

  Public Class Files
    Inherits ixnoviaUniversal.Files
  End Class

End Namespace
