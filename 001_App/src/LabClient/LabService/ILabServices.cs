using LabClient.LabService;
using System;
using System.CodeDom.Compiler;
using System.ServiceModel;

namespace LabClient.LabService
{
    [GeneratedCode("System.ServiceModel", "4.0.0.0"), ServiceContract(ConfigurationName="LabService.ILabServices")]
    public interface ILabServices
    {
        [OperationContract(Action="http://tempuri.org/ILabServices/KullaniciSorguTarihiGetir", ReplyAction="http://tempuri.org/ILabServices/KullaniciSorguTarihiGetirResponse")]
        SonucOfNullableOfdateTime5F2dSckg KullaniciSorguTarihiGetir(Kullanici kullanici);
        [OperationContract(Action="http://tempuri.org/ILabServices/RaporKaydet", ReplyAction="http://tempuri.org/ILabServices/RaporKaydetResponse")]
        Sonuc RaporKaydet(Kullanici kullanici, Rapor rapor);
        [OperationContract(Action="http://tempuri.org/ILabServices/NumuneNoKaydet", ReplyAction="http://tempuri.org/ILabServices/NumuneNoKaydetResponse")]
        Sonuc NumuneNoKaydet(Kullanici kullanici, Numuneno numuneNo);
        [OperationContract(Action="http://tempuri.org/ILabServices/MusteriKaydet", ReplyAction="http://tempuri.org/ILabServices/MusteriKaydetResponse")]
        Sonuc MusteriKaydet(Kullanici kullanici, Musteri musteri);
        [OperationContract(Action="http://tempuri.org/ILabServices/YapiKaydet", ReplyAction="http://tempuri.org/ILabServices/YapiKaydetResponse")]
        Sonuc YapiKaydet(Kullanici kullanici, Structure yapi);
        [OperationContract(Name="Sil", Action="http://tempuri.org/ILabServices/Sil", ReplyAction="http://tempuri.org/ILabServices/SilResponse")]
        Sonuc Delete(Kullanici kullanici, GenelSil silinecekKayit);
        [OperationContract(Action="http://tempuri.org/ILabServices/LabsUsersAdaKaydet", ReplyAction="http://tempuri.org/ILabServices/LabsUsersAdaKaydetResponse")]
        Sonuc LabsUsersAdaKaydet(Kullanici kullanici, LabsUsersAda labsUsersAda);
    }
}
