// SOAP-encoded data classes of the sugarsoap proxy (namespace http://www.sugarcrm.com/sugarcrm); fields only where the program uses them.
namespace CandyWrapper.SugarCRM {
    using System.Xml.Serialization;

    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")]
    public partial class user_auth {
        public string user_name;
        public string password;
        public string version;
    }

    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")]
    public partial class error_value {
        public string number;
        public string name;
        public string description;
    }

    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")]
    public partial class set_entry_result {
        public string id;
        public error_value error;
    }

    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")]
    public partial class document_revision {
        public string id;
        public string document_name;
        public string revision;
        public string filename;
        public string file;
    }

    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")]
    public partial class return_document_revision {
        public document_revision document_revision;
        public error_value error;
    }

    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")]
    public partial class name_value {
        public string name;
        public string value;
    }

    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class @field { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class entry_value { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class user_detail { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class contact_detail { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class id_mod { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class get_entry_list_result { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class get_entry_result { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class set_entries_result { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class note_attachment { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class return_note_attachment { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class module_fields { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class module_list { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class get_relationships_result { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class set_relationship_value { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class set_relationship_list_result { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class get_sync_result_encoded { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class get_mailmerge_document_result { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class get_entries_count_result { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class set_entries_detail_result { }
    [SoapType(Namespace="http://www.sugarcrm.com/sugarcrm")] public partial class get_entry_list_result_encoded { }
}
