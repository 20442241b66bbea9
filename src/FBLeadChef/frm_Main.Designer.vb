Namespace FBLeadChef
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main))
        Me.lblGroupId = New System.Windows.Forms.Label()
        Me.txtGroupId = New System.Windows.Forms.TextBox()
        Me.lblMemberCount = New System.Windows.Forms.Label()
        Me.nudMemberCount = New System.Windows.Forms.NumericUpDown()
        Me.btnGrabMembers = New System.Windows.Forms.Button()
        Me.lstMembers = New System.Windows.Forms.ListBox()
        CType(Me.nudMemberCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblGroupId
        '
        Me.lblGroupId.AutoSize = True
        Me.lblGroupId.Location = New System.Drawing.Point(23, 70)
        Me.lblGroupId.Name = "lblGroupId"
        resources.ApplyResources(Me.lblGroupId, "lblGroupId")
        '
        'txtGroupId
        '
        Me.txtGroupId.Location = New System.Drawing.Point(150, 67)
        Me.txtGroupId.Name = "txtGroupId"
        Me.txtGroupId.Size = New System.Drawing.Size(200, 20)
        Me.txtGroupId.TabIndex = 0
        '
        'lblMemberCount
        '
        Me.lblMemberCount.AutoSize = True
        Me.lblMemberCount.Location = New System.Drawing.Point(23, 100)
        Me.lblMemberCount.Name = "lblMemberCount"
        resources.ApplyResources(Me.lblMemberCount, "lblMemberCount")
        '
        'nudMemberCount
        '
        Me.nudMemberCount.Location = New System.Drawing.Point(150, 97)
        Me.nudMemberCount.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nudMemberCount.Name = "nudMemberCount"
        Me.nudMemberCount.Size = New System.Drawing.Size(120, 20)
        Me.nudMemberCount.TabIndex = 1
        '
        'btnGrabMembers
        '
        Me.btnGrabMembers.Location = New System.Drawing.Point(150, 127)
        Me.btnGrabMembers.Name = "btnGrabMembers"
        Me.btnGrabMembers.Size = New System.Drawing.Size(200, 25)
        Me.btnGrabMembers.TabIndex = 2
        Me.btnGrabMembers.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.btnGrabMembers, "btnGrabMembers")
        '
        'lstMembers
        '
        Me.lstMembers.Location = New System.Drawing.Point(23, 165)
        Me.lstMembers.Name = "lstMembers"
        Me.lstMembers.Size = New System.Drawing.Size(427, 200)
        Me.lstMembers.TabIndex = 3
        '
        'frm_Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 390)
        Me.Controls.Add(Me.lblGroupId)
        Me.Controls.Add(Me.txtGroupId)
        Me.Controls.Add(Me.lblMemberCount)
        Me.Controls.Add(Me.nudMemberCount)
        Me.Controls.Add(Me.btnGrabMembers)
        Me.Controls.Add(Me.lstMembers)
        Me.Name = "frm_Main"
        resources.ApplyResources(Me, "$this")
        CType(Me.nudMemberCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblGroupId As System.Windows.Forms.Label
    Friend WithEvents txtGroupId As System.Windows.Forms.TextBox
    Friend WithEvents lblMemberCount As System.Windows.Forms.Label
    Friend WithEvents nudMemberCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnGrabMembers As System.Windows.Forms.Button
    Friend WithEvents lstMembers As System.Windows.Forms.ListBox
End Class
End Namespace
