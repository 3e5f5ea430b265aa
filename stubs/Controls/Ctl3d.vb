' Stand-in for the Ctl3d control library, which no registry serves (README): a radio button and a
' push button that keep the settings the designers give them.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Ctl3d

    ' The boxed look settings that a designer keeps in its .resx; a blank (null) resource value gives Nothing.
    <Serializable()> _
    Public Class BoxedBinary
    End Class

    Public Class Ctl3dRadioButton
        Inherits RadioButton

        ' Color.Empty: the container's own colour.
        Public Property BackColorContainer As Color = Color.Empty
        Public Property BoxedSettings As BoxedBinary
    End Class

    Public Class Ctl3dPushButton
        Inherits Button
    End Class

End Namespace
