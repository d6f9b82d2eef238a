using System.Runtime.Serialization;

namespace DTO
{
    //自定义返回结果类
    [DataContract]
    public class ResultDTO
    {
        //定义构造函数
        public ResultDTO()
        { 
        }

        //用于保存返回结果是成功还是失败
        [DataMember]
        public bool Result;

        //用于保存返回给前端的信息
        [DataMember]
        public string Message;

        //用于保存返回的数据
        [DataMember]
        public object Data;
    }
}
