/*
 * Defines an attribute for assemblies or classes that carries one string value.
 */
using System;

namespace DrareRen.Skater
{
    [AttributeUsage(AttributeTargets.Assembly | AttributeTargets.Class)]
    public class Skater_NET_Obfuscator_19022020203826 : Attribute
    {
        /// <summary>
        /// Empty unless set as a named argument where the attribute is applied.
        /// </summary>
        public string dc = "";
    }
}
