Option Explicit On   'サラレバ手入力
Option Compare Binary   '文字素順（大文字と小文字を区別する。Compare Text:大文字と小文字を区別しない)
Option Strict Off   '暗黙のデータ型変換を許可(On)「暗黙の縮小型... => Off」
'http://dobon.net/vb/dotnet/beginner/equal.html
Imports System
Imports System.Xml.Serialization
Imports System.Threading
Imports System.Web

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

End Class
