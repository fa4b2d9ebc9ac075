namespace Cyritia.DataSets {
    public partial class DsGrafik : global::System.Data.DataSet {
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        public partial class vwGrafikTestCekiciRow : global::System.Data.DataRow {

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public System.DateTime RaporTarihi {
                get {
                    try {
                        return ((System.DateTime)(this[this.tablevwGrafikTestCekici.RaporTarihiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'RaporTarihi\' sütunu DBNull değeri içeri" +
                                "yor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.RaporTarihiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string AdaPaftaParsel {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.AdaPaftaParselColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'AdaPaftaParsel\' sütunu DBNull değeri i" +
                                "çeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.AdaPaftaParselColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string SantiyeAdresi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.SantiyeAdresiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'SantiyeAdresi\' sütunu DBNull değer" +
                                "i içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.SantiyeAdresiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int YibfNo {
                get {
                    try {
                        return ((int)(this[this.tablevwGrafikTestCekici.YibfNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'YibfNo\' sütunu DBNull değeri içeri" +
                                "yor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.YibfNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string MuteahhitFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.MuteahhitFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'MuteahhitFirma\' sütunu DBNull değer" +
                                "i içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.MuteahhitFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string YapiSahibi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.YapiSahibiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'YapiSahibi\' sütunu DBNull değeri" +
                                " içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.YapiSahibiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DeneyIsteyenFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.DeneyIsteyenFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'DeneyIsteyenFirma\' sütunu DBNull de" +
                                "ğeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.DeneyIsteyenFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DeneyiYapan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.DeneyiYapanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'DeneyiYapan\' sütunu DBNull değeri i" +
                                "çeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.DeneyiYapanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Onaylayan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.OnaylayanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'Onaylayan\' sütunu DBNull değeri iç" +
                                "eriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.OnaylayanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string IlgiliIdare {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.IlgiliIdareColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'IlgiliIdare\' sütunu DBNull değeri i" +
                                "çeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.IlgiliIdareColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string NumuneyiAlan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.NumuneyiAlanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'NumuneyiAlan\' sütunu DBNull değeri" +
                                " içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.NumuneyiAlanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public System.DateTime AlinmaTarihi {
                get {
                    try {
                        return ((System.DateTime)(this[this.tablevwGrafikTestCekici.AlinmaTarihiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'AlinmaTarihi\' sütunu DBNull değeri" +
                                " içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.AlinmaTarihiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public System.DateTime DeneyTarihi {
                get {
                    try {
                        return ((System.DateTime)(this[this.tablevwGrafikTestCekici.DeneyTarihiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'DeneyTarihi\' sütunu DBNull değeri i" +
                                "çeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.DeneyTarihiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float BetonYasi {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikTestCekici.BetonYasiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'BetonYasi\' sütunu DBNull değeri içe" +
                                "riyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.BetonYasiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string BlokKat {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.BlokKatColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'BlokKat\' sütunu DBNull değeri içeri" +
                                "yor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.BlokKatColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Aks {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.AksColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'Aks\' sütunu DBNull değeri içeriyo" +
                                "r.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.AksColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string BlokKatAks {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.BlokKatAksColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'BlokKatAks\' sütunu DBNull değeri i" +
                                "çeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.BlokKatAksColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string VurusAcisi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.VurusAcisiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'VurusAcisi\' sütunu DBNull değeri iç" +
                                "eriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.VurusAcisiColumn] = value;
                }
            }
            
        }
    }
}

#pragma warning restore 1591
