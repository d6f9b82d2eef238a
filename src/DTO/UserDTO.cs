/*
 * Defines a serializable user record; every public field carries [DataMember], so
 * DataContractSerializer includes each one when the object is sent or received.
 */
using System;
using System.Runtime.Serialization;

namespace DTO
{
    [DataContract]
    public class UserDTO
    {
        [DataMember]
        public int userid;

        [DataMember]
        public string username;

        [DataMember]
        public string password;
        [DataMember]
        public string roleid;
        [DataMember]
        public string telephone;

        [DataMember]
        public string usersex;
        [DataMember]
        public string address;

        [DataMember]
        public string email;

        /// <summary>
        /// Both times are plain strings, so the type enforces no date format.
        /// </summary>
        [DataMember]
        public string logintime;
        [DataMember]
        public string createtime;
        /// <summary>
        /// Nullable, so either validity bound may stay null, which is its default.
        /// </summary>
        [DataMember]
        public Nullable<DateTime> ValidFrom;
        [DataMember]
        public Nullable<DateTime> ValidTo;

    }
}
