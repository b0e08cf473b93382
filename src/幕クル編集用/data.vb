Namespace 幕クル編集用
''' <summary>
''' Holds the set being edited, never shown: meinL the 23 header fields of mmains.csv, taisyoL the
''' entry names, jidoL the entry codes, and fdpass the set's folder ending in a separator.
''' </summary>
Public Class data

End Class
End Namespace
