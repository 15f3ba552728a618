' Stand-in, not the project's own code, for three parts of Mono's Windows Forms and settings:
' - Mono's data binding does not listen to INotifyPropertyChanged, so a control bound to My.Settings
'   keeps its old value when the code sets that setting (起動時設定's number reset, the /F, /S and /J
'   options). It listens to an event named after the property with "Changed"; this part of
'   MySettings declares one for each setting that the code sets under a bound control, and raises it.
' - Mono's settings file writes a setting that kept its default as empty and trims every value when
'   it reads it back, so after a restart the number format, the wait time and the date format's
'   trailing space are lost. 設定ファイル keeps the settings in a file of its own instead.
' - Mono's multi-line TextBox puts a bare LF where Enter is typed, and the two list editors' lines
'   are split on CRLF, so a new line would join the one before it. The lists' bare LFs become CRLF.
' NumberingMove.vbproj compiles it in only where the OS is not Windows.
Imports System.Configuration
Imports System.Xml

Namespace My
    Partial Friend NotInheritable Class MySettings
        Public Event 番号Changed As EventHandler
        Public Event 書式Changed As EventHandler
        Public Event 記号Changed As EventHandler
        Public Event is記号Changed As EventHandler

        Public Sub New()
            Dim 保存先 As New 設定ファイル
            保存先.Initialize(NameOf(設定ファイル), Nothing)
            Providers.Add(保存先)
            For Each p As SettingsProperty In Properties
                p.Provider = 保存先
            Next
        End Sub

        Protected Overrides Sub OnPropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs)
            If e.PropertyName = NameOf(移動フォルダリスト) OrElse e.PropertyName = NameOf(書式LIST) Then
                Dim 一覧 As String = CStr(Me(e.PropertyName)).Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
                If 一覧 <> CStr(Me(e.PropertyName)) Then
                    Me(e.PropertyName) = 一覧
                    Return
                End If
            End If
            MyBase.OnPropertyChanged(sender, e)
            Dim 通知 = GetType(MySettings).GetField(e.PropertyName & "ChangedEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If 通知 IsNot Nothing Then
                CType(通知.GetValue(Me), EventHandler)?.Invoke(Me, EventArgs.Empty)
            End If
        End Sub

        ''' <summary>
        ''' Every setting, one element each, in the user's local application data folder; line breaks
        ''' and white space are kept as they are.
        ''' </summary>
        Friend Class 設定ファイル
            Inherits SettingsProvider

            Private ReadOnly ファイル As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NumberingMove", "user.config")

            Public Overrides Property ApplicationName As String = "NumberingMove"

            Public Overrides Function GetPropertyValues(context As SettingsContext, collection As SettingsPropertyCollection) As SettingsPropertyValueCollection
                Dim 保存値 As New Dictionary(Of String, String)
                If IO.File.Exists(ファイル) Then
                    For Each e In XElement.Load(ファイル, LoadOptions.PreserveWhitespace).Elements()
                        保存値(e.Attribute("name").Value) = e.Value
                    Next
                End If
                Dim 値 As New SettingsPropertyValueCollection
                For Each p As SettingsProperty In collection
                    Dim v As New SettingsPropertyValue(p)
                    If 保存値.ContainsKey(p.Name) Then
                        v.PropertyValue = ComponentModel.TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(保存値(p.Name))
                    End If
                    値.Add(v)
                Next
                Return 値
            End Function

            Public Overrides Sub SetPropertyValues(context As SettingsContext, collection As SettingsPropertyValueCollection)
                Dim 設定 = New XElement("settings",
                    From v In collection.Cast(Of SettingsPropertyValue)()
                    Select New XElement("setting", New XAttribute("name", v.Name),
                        ComponentModel.TypeDescriptor.GetConverter(v.Property.PropertyType).ConvertToInvariantString(v.PropertyValue)))
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ファイル))
                Using w = XmlWriter.Create(ファイル, New XmlWriterSettings With {.NewLineHandling = NewLineHandling.Entitize})
                    設定.Save(w)
                End Using
            End Sub
        End Class
    End Class
End Namespace
