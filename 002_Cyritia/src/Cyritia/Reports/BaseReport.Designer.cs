using Helpers;

namespace Cyritia.Reports
{
    partial class BaseReport
    {
        private System.ComponentModel.IContainer components;

        #region Designer generated code

        private void InitializeComponent()
        {
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            this.Version = ResourceStrings.GetMessage(36213);
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();
        }

        #endregion
    }
}
