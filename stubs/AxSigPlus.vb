' Stand-in for the vendor's ActiveX signature-pad control AxSIGPLUSLib.AxSigPlus and the signature
' tablet behind it, as there is no COM here: the mouse with its button down is the pen. Only the
' members that the forms call.
Namespace AxSIGPLUSLib
    Public Class AxSigPlus
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private strokes As New List(Of List(Of Point)) ' in tablet logical units
        Private pen As List(Of Point) ' the stroke under the pen while its button is down
        Private keyData As String
        Private key As Byte()

        ''' <summary>Set by the designer; kept, unused.</summary>
        Public Property OcxState As AxHost.State
        Public Property TabletLogicalXSize As Integer = 2000
        Public Property TabletLogicalYSize As Integer = 600
        ''' <summary>1 captures from the pen; 0 only shows.</summary>
        Public Property TabletState As Integer
        ''' <summary>0 is off, any other value on.</summary>
        Public Property SigCompressionMode As Integer
        ''' <summary>0 is off, any other value on: AES with the key of AutoKeyFinish.</summary>
        Public Property EncryptionMode As Integer

        Public Sub New()
            BackColor = Color.White
        End Sub

        ''' <summary>
        ''' Both init calls do nothing in this stub, unlike an AxHost-based wrapper, whose EndInit
        ''' creates the underlying ActiveX control once the host has a parent.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub ClearTablet()
            strokes.Clear()
            Invalidate()
        End Sub

        Public Sub AutoKeyStart()
            keyData = ""
        End Sub

        Public WriteOnly Property AutoKeyData As String
            Set(ByVal value As String)
                keyData &= value
            End Set
        End Property

        Public Sub AutoKeyFinish()
            key = System.Security.Cryptography.SHA256.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(keyData))
        End Sub

        ''' <summary>
        ''' The points as text, one stroke a line, compressed and then encrypted as the modes say,
        ''' in hex.
        ''' </summary>
        Public Property SigString As String
            Get
                Dim text As String = String.Join(vbLf, strokes.Select(Function(s) String.Join(" ", s.Select(Function(p) p.X & "," & p.Y))))
                Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(text)
                If SigCompressionMode <> 0 Then data = Compress(data)
                If EncryptionMode <> 0 Then data = Crypt(data, True)
                Return BitConverter.ToString(data).Replace("-", "")
            End Get
            Set(ByVal value As String)
                Dim data(value.Length \ 2 - 1) As Byte
                For i As Integer = 0 To data.Length - 1
                    data(i) = Convert.ToByte(value.Substring(2 * i, 2), 16)
                Next
                If EncryptionMode <> 0 Then data = Crypt(data, False)
                If SigCompressionMode <> 0 Then data = Decompress(data)
                strokes = (From line In System.Text.Encoding.UTF8.GetString(data).Split(New Char() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
                           Select (From p In line.Split(" "c) Let xy = p.Split(","c) Select New Point(CInt(xy(0)), CInt(xy(1)))).ToList()).ToList()
                Invalidate()
            End Set
        End Property

        Private Shared Function Compress(ByVal data As Byte()) As Byte()
            Dim output As New System.IO.MemoryStream()
            Using deflate As New System.IO.Compression.DeflateStream(output, System.IO.Compression.CompressionMode.Compress)
                deflate.Write(data, 0, data.Length)
            End Using
            Return output.ToArray()
        End Function

        Private Shared Function Decompress(ByVal data As Byte()) As Byte()
            Dim output As New System.IO.MemoryStream()
            Using deflate As New System.IO.Compression.DeflateStream(New System.IO.MemoryStream(data), System.IO.Compression.CompressionMode.Decompress)
                deflate.CopyTo(output)
            End Using
            Return output.ToArray()
        End Function

        ' The IV leads the encrypted bytes.
        Private Function Crypt(ByVal data As Byte(), ByVal encrypt As Boolean) As Byte()
            Using aes As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
                aes.Key = key
                If encrypt Then Return aes.IV.Concat(aes.CreateEncryptor().TransformFinalBlock(data, 0, data.Length)).ToArray()
                aes.IV = data.Take(16).ToArray()
                Return aes.CreateDecryptor().TransformFinalBlock(data, 16, data.Length - 16)
            End Using
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If TabletState = 1 AndAlso e.Button = MouseButtons.Left Then
                pen = New List(Of Point)
                strokes.Add(pen)
                AddPoint(e.Location)
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If pen IsNot Nothing Then AddPoint(e.Location)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            pen = Nothing
        End Sub

        Private Sub AddPoint(ByVal location As Point)
            pen.Add(New Point(location.X * TabletLogicalXSize \ Width, location.Y * TabletLogicalYSize \ Height))
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each stroke As List(Of Point) In strokes.Where(Function(s) s.Count > 1)
                e.Graphics.DrawLines(Pens.Black, stroke.Select(Function(p) New Point(p.X * Width \ TabletLogicalXSize, p.Y * Height \ TabletLogicalYSize)).ToArray())
            Next
        End Sub
    End Class
End Namespace
