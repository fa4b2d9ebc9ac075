namespace LabClient.LabService {
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    public class LabServicesClient : System.ServiceModel.ClientBase<LabClient.LabService.ILabServices>, LabClient.LabService.ILabServices {
        
        public LabServicesClient() {
        }
        
        public LabServicesClient(string endpointConfigurationName) : 
                base(endpointConfigurationName) {
        }
        
        public LabServicesClient(string endpointConfigurationName, string remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        public LabServicesClient(string endpointConfigurationName, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        public LabServicesClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(binding, remoteAddress) {
        }
        
        public LabClient.LabService.SonucOfNullableOfdateTime5F2dSckg KullaniciSorguTarihiGetir(Kullanici kullanici) {
            try {
                return base.Channel.KullaniciSorguTarihiGetir(kullanici);
            }
            catch (System.Exception excep) {
                App.ExceptionLogger.LogException(excep, this, kullanici);
                throw;
            }
        }
        
        public LabClient.LabService.Sonuc RaporKaydet(Kullanici kullanici, Rapor rapor) {
            try {
                return base.Channel.RaporKaydet(kullanici, rapor);
            }
            catch (System.Exception excep) {
                App.ExceptionLogger.LogExceptionWithParameters(excep, this, kullanici, rapor);
                throw;
            }
        }
        
        public LabClient.LabService.Sonuc NumuneNoKaydet(Kullanici kullanici, Numuneno numuneNo) {
            try {
                return base.Channel.NumuneNoKaydet(kullanici, numuneNo);
            }
            catch (System.Exception excep) {
                App.ExceptionLogger.LogExceptionWithParameters(excep, this, kullanici, numuneNo);
                throw;
            }
        }
        
        public LabClient.LabService.Sonuc MusteriKaydet(Kullanici kullanici, Musteri musteri) {
            try {
                return base.Channel.MusteriKaydet(kullanici, musteri);
            }
            catch (System.Exception excep) {
                App.ExceptionLogger.LogExceptionWithParameters(excep, this, kullanici, musteri);
                throw;
            }
        }
        
        public LabClient.LabService.Sonuc YapiKaydet(Kullanici kullanici, Structure yapi) {
            try {
                return base.Channel.YapiKaydet(kullanici, yapi);
            }
            catch (System.Exception excep) {
                App.ExceptionLogger.LogExceptionWithParameters(excep, this, kullanici, yapi);
                throw;
            }
        }
        
        public LabClient.LabService.Sonuc Delete(Kullanici kullanici, GenelSil silinecekKayit) {
            try {
                return base.Channel.Delete(kullanici, silinecekKayit);
            }
            catch (System.Exception excep) {
                App.ExceptionLogger.LogExceptionWithParameters(excep, this, kullanici, silinecekKayit);
                throw;
            }
        }
        
        public LabClient.LabService.Sonuc LabsUsersAdaKaydet(Kullanici kullanici, LabsUsersAda labsUsersAda) {
            try {
                return base.Channel.LabsUsersAdaKaydet(kullanici, labsUsersAda);
            }
            catch (System.Exception excep) {
                App.ExceptionLogger.LogExceptionWithParameters(excep, this, kullanici, labsUsersAda);
                throw;
            }
        }
    }
}
