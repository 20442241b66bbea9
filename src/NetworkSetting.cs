/*
 * Reads and changes the IP settings of the machine's network adapters through the WMI class
 * Win32_NetworkAdapterConfiguration, and checks dotted address strings. Every SetDNS, SetGetWay
 * and short SetIPAddress overload funnels into the four-array SetIPAddress, where a null array
 * means that setting is left alone. Each WMI method walks all adapter instances and acts only on
 * those whose IPEnabled property is true, so one call changes every such adapter. IsIPAddress does
 * no WMI work.
 */
using System;
using System.Net;
using System.Text;//处理字符串
using System.Windows.Forms;
using System.Management;                //(引用 引用右键-加入引用-.NET-选System.Management.dll)
using System.Text.RegularExpressions;   //正则判断IP地址

public class NetworkSetting {
    //设置DNS
    public static void SetDNS(string[] dns) {
        // Null address, mask and gateway skip those blocks, so only the DNS server search order is
        // written.
        SetIPAddress(null, null, null, dns);
    }
    //只设置网关
    public static void SetGetWay(string getway) {
        // The single gateway is wrapped in a one-element array because the DefaultIPGateway
        // parameter is set as an array.
        SetIPAddress(null, null, new string[1] { getway }, null);
    }
    //设置多个网关
    public static void SetGetWay(string[] getway) {
        SetIPAddress(null, null, getway, null);
    }

    //只设置ip地址
    public static void SetIPAddress(string ip, string submask) {
        // Both address and mask are passed non-null here, since EnableStatic runs only when both
        // are present.
        SetIPAddress(new string[1] { ip }, new string[1] { submask }, null, null);
    }
    //只设置ip地址与网关
    public static void SetIPAddress(string ip, string submask, string getway) {
        SetIPAddress(new string[1] { ip }, new string[1] { submask }, new string[1] { getway }, null);
    }
    //设置ip地址,设置网关，设置DNS
    public static void SetIPAddress(string[] ip, string[] submask, string[] getway, string[] dns) {
        ManagementClass managementClass = new ManagementClass("Win32_NetworkAdapterConfiguration");
        // GetInstances returns adapter configurations with IP disabled as well, which is why each
        // loop below filters on IPEnabled.
        ManagementObjectCollection conptions = managementClass.GetInstances();

        //创建承载方法参数的对象
        ManagementBaseObject configNew = null;
        using (ManagementObjectCollection.ManagementObjectEnumerator enumerator = conptions.GetEnumerator()) {
            while (enumerator.MoveNext()) {
                ManagementObject conption = (ManagementObject)enumerator.Current;
                // The cast expects IPEnabled to hold a bool; adapters where it is false are
                // skipped.
                bool MACisON = (bool)conption["IPEnabled"];
                if (!MACisON) {
                    continue;
                }
                //设置IP地址与子网掩码
                if (ip != null && submask != null) {
                    configNew = conption.GetMethodParameters("EnableStatic");
                    configNew["IPAddress"] = ip;
                    configNew["SubnetMask"] = submask;
                    conption.InvokeMethod("EnableStatic", configNew, null);
                }
                //设置网关
                if (getway != null) {
                    configNew = conption.GetMethodParameters("SetGateways");
                    configNew["DefaultIPGateway"] = getway;
                    conption.InvokeMethod("SetGateways", configNew, null);
                }
                //设置DNS
                if (dns != null) {
                    configNew = conption.GetMethodParameters("SetDNSServerSearchOrder");
                    configNew["DNSServerSearchOrder"] = dns;
                    conption.InvokeMethod("SetDNSServerSearchOrder", configNew, null);
                }
            }
        }
    }

    //获取DNS
    public static string[] GetDnsList() {
        string[] ns = new string[0];
        ManagementClass managementClass = new ManagementClass("Win32_NetworkAdapterConfiguration");
        ManagementObjectCollection conptions = managementClass.GetInstances();
        using (ManagementObjectCollection.ManagementObjectEnumerator enumerator = conptions.GetEnumerator()) {
            while (enumerator.MoveNext()) {
                ManagementObject conption = (ManagementObject)enumerator.Current;
                bool MACisON = (bool)conption["IPEnabled"];
                // Only adapters with IP enabled are read.
                if (MACisON) {
                    // Each enabled adapter overwrites ns, so the list of the last enabled adapter
                    // wins. With no enabled adapter, or no DNS servers on the last one, the empty array is returned.
                    ns = (string[])conption["DNSServerSearchOrder"] ?? new string[0];
                }
            }
        }
        return ns;
    }
    // 自动获得IP 设置自动获得的IP ....
    public static void EnableDHCP() {
        ManagementClass managementClass = new ManagementClass("Win32_NetworkAdapterConfiguration");
        ManagementObjectCollection conptions = managementClass.GetInstances();
        using (ManagementObjectCollection.ManagementObjectEnumerator enumerator = conptions.GetEnumerator()) {
            while (enumerator.MoveNext()) {
                ManagementObject conption = (ManagementObject)enumerator.Current;
                bool MACisON = (bool)conption["IPEnabled"];
                if (MACisON) {
                    // For each enabled adapter, SetDNSServerSearchOrder is invoked with no
                    // arguments before EnableDHCP is invoked.
                    conption.InvokeMethod("SetDNSServerSearchOrder", null);
                    conption.InvokeMethod("EnableDHCP", null);
                }
            }
        }
    }
    //判断IP地址是否合法
    public static bool IsIPAddress(string ip) {
        // Four pieces come only from exactly three dots: "1.2.3" gives 3 and "1.2.3.4.5" gives 5,
        // and both are rejected. A null ip throws here.
        string[] s = ip.Split('.');        //用.分割IP地址
        if (s.Length == 4) {            //ip地址有4段
            string pattern = "IP_SEGMENT_PATTERN";
            for (int i = 0; i < s.Length; i++) {
                string c = s[i];
                // Only an exact "0" is rejected as the first segment. "00" passes this check but
                // trims to "" below and fails there.
                if (i == 0 && c == "0") {     //第一段为0是不合法的
                    return false;
                }
                if (!Regex.IsMatch(c, pattern)) {  //每一段必须符合格式
                    return false;
                }
                // A lone "0" is accepted for the second to fourth segments. Other all-zero forms
                // such as "000" still reach the trim and fail.
                if (c == "0") {      //只有一个数字，并且为0是合法的
                    continue;
                }
                // Leading zeros are removed before the value is read. For example, "010" becomes
                // "10" and passes, while "0300" becomes "300" and fails.
                c = c.TrimStart('0');       //去掉开头的0
                if (c == "") {              //全部为0是不合法的
                    return false;
                }
                // int.Parse throws if the trimmed text is not an integer within int range. Values
                // from 1 to 255 continue, and 256 returns false.
                if (int.Parse(c) <= 255) {  //如果每一段数字不大于255
                    continue;
                }
                else {                    //大于255IP地址不合法
                    return false;
                }
            }
            //循环判断完成以后，才确定IP地址合法
            return true;
        }
        else {                        //ip地址不是4段不合法
            return false;
        }
    }
}
