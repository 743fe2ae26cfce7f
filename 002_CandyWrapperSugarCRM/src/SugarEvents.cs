// Completion delegates and event arguments of the sugarsoap proxy's <op>Async calls; Result is the op's return value.
namespace CandyWrapper.SugarCRM {
    using System;
    using System.ComponentModel;

    public abstract class SugarCompletedEventArgs<T> : AsyncCompletedEventArgs {
        private readonly object[] results;

        internal SugarCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(exception, cancelled, userState) {
            this.results = results;
        }

        public T Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((T)(this.results[0]));
            }
        }
    }

    public delegate void is_user_adminCompletedEventHandler(object sender, is_user_adminCompletedEventArgs e);
    public partial class is_user_adminCompletedEventArgs : SugarCompletedEventArgs<int> {
        internal is_user_adminCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void loginCompletedEventHandler(object sender, loginCompletedEventArgs e);
    public partial class loginCompletedEventArgs : SugarCompletedEventArgs<set_entry_result> {
        internal loginCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void is_loopbackCompletedEventHandler(object sender, is_loopbackCompletedEventArgs e);
    public partial class is_loopbackCompletedEventArgs : SugarCompletedEventArgs<int> {
        internal is_loopbackCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void seamless_loginCompletedEventHandler(object sender, seamless_loginCompletedEventArgs e);
    public partial class seamless_loginCompletedEventArgs : SugarCompletedEventArgs<int> {
        internal seamless_loginCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_entry_listCompletedEventHandler(object sender, get_entry_listCompletedEventArgs e);
    public partial class get_entry_listCompletedEventArgs : SugarCompletedEventArgs<get_entry_list_result> {
        internal get_entry_listCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_entryCompletedEventHandler(object sender, get_entryCompletedEventArgs e);
    public partial class get_entryCompletedEventArgs : SugarCompletedEventArgs<get_entry_result> {
        internal get_entryCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_entriesCompletedEventHandler(object sender, get_entriesCompletedEventArgs e);
    public partial class get_entriesCompletedEventArgs : SugarCompletedEventArgs<get_entry_result> {
        internal get_entriesCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void set_entryCompletedEventHandler(object sender, set_entryCompletedEventArgs e);
    public partial class set_entryCompletedEventArgs : SugarCompletedEventArgs<set_entry_result> {
        internal set_entryCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void set_entriesCompletedEventHandler(object sender, set_entriesCompletedEventArgs e);
    public partial class set_entriesCompletedEventArgs : SugarCompletedEventArgs<set_entries_result> {
        internal set_entriesCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void set_note_attachmentCompletedEventHandler(object sender, set_note_attachmentCompletedEventArgs e);
    public partial class set_note_attachmentCompletedEventArgs : SugarCompletedEventArgs<set_entry_result> {
        internal set_note_attachmentCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_note_attachmentCompletedEventHandler(object sender, get_note_attachmentCompletedEventArgs e);
    public partial class get_note_attachmentCompletedEventArgs : SugarCompletedEventArgs<return_note_attachment> {
        internal get_note_attachmentCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void relate_note_to_moduleCompletedEventHandler(object sender, relate_note_to_moduleCompletedEventArgs e);
    public partial class relate_note_to_moduleCompletedEventArgs : SugarCompletedEventArgs<error_value> {
        internal relate_note_to_moduleCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_related_notesCompletedEventHandler(object sender, get_related_notesCompletedEventArgs e);
    public partial class get_related_notesCompletedEventArgs : SugarCompletedEventArgs<get_entry_result> {
        internal get_related_notesCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void logoutCompletedEventHandler(object sender, logoutCompletedEventArgs e);
    public partial class logoutCompletedEventArgs : SugarCompletedEventArgs<error_value> {
        internal logoutCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_module_fieldsCompletedEventHandler(object sender, get_module_fieldsCompletedEventArgs e);
    public partial class get_module_fieldsCompletedEventArgs : SugarCompletedEventArgs<module_fields> {
        internal get_module_fieldsCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_available_modulesCompletedEventHandler(object sender, get_available_modulesCompletedEventArgs e);
    public partial class get_available_modulesCompletedEventArgs : SugarCompletedEventArgs<module_list> {
        internal get_available_modulesCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void update_portal_userCompletedEventHandler(object sender, update_portal_userCompletedEventArgs e);
    public partial class update_portal_userCompletedEventArgs : SugarCompletedEventArgs<error_value> {
        internal update_portal_userCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void testCompletedEventHandler(object sender, testCompletedEventArgs e);
    public partial class testCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal testCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_user_idCompletedEventHandler(object sender, get_user_idCompletedEventArgs e);
    public partial class get_user_idCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal get_user_idCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_user_team_idCompletedEventHandler(object sender, get_user_team_idCompletedEventArgs e);
    public partial class get_user_team_idCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal get_user_team_idCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_server_timeCompletedEventHandler(object sender, get_server_timeCompletedEventArgs e);
    public partial class get_server_timeCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal get_server_timeCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_gmt_timeCompletedEventHandler(object sender, get_gmt_timeCompletedEventArgs e);
    public partial class get_gmt_timeCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal get_gmt_timeCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_sugar_flavorCompletedEventHandler(object sender, get_sugar_flavorCompletedEventArgs e);
    public partial class get_sugar_flavorCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal get_sugar_flavorCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_server_versionCompletedEventHandler(object sender, get_server_versionCompletedEventArgs e);
    public partial class get_server_versionCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal get_server_versionCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_relationshipsCompletedEventHandler(object sender, get_relationshipsCompletedEventArgs e);
    public partial class get_relationshipsCompletedEventArgs : SugarCompletedEventArgs<get_relationships_result> {
        internal get_relationshipsCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void set_relationshipCompletedEventHandler(object sender, set_relationshipCompletedEventArgs e);
    public partial class set_relationshipCompletedEventArgs : SugarCompletedEventArgs<error_value> {
        internal set_relationshipCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void set_relationshipsCompletedEventHandler(object sender, set_relationshipsCompletedEventArgs e);
    public partial class set_relationshipsCompletedEventArgs : SugarCompletedEventArgs<set_relationship_list_result> {
        internal set_relationshipsCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void set_document_revisionCompletedEventHandler(object sender, set_document_revisionCompletedEventArgs e);
    public partial class set_document_revisionCompletedEventArgs : SugarCompletedEventArgs<set_entry_result> {
        internal set_document_revisionCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void search_by_moduleCompletedEventHandler(object sender, search_by_moduleCompletedEventArgs e);
    public partial class search_by_moduleCompletedEventArgs : SugarCompletedEventArgs<get_entry_list_result> {
        internal search_by_moduleCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_mailmerge_documentCompletedEventHandler(object sender, get_mailmerge_documentCompletedEventArgs e);
    public partial class get_mailmerge_documentCompletedEventArgs : SugarCompletedEventArgs<get_sync_result_encoded> {
        internal get_mailmerge_documentCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_mailmerge_document2CompletedEventHandler(object sender, get_mailmerge_document2CompletedEventArgs e);
    public partial class get_mailmerge_document2CompletedEventArgs : SugarCompletedEventArgs<get_mailmerge_document_result> {
        internal get_mailmerge_document2CompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_document_revisionCompletedEventHandler(object sender, get_document_revisionCompletedEventArgs e);
    public partial class get_document_revisionCompletedEventArgs : SugarCompletedEventArgs<return_document_revision> {
        internal get_document_revisionCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void set_campaign_mergeCompletedEventHandler(object sender, set_campaign_mergeCompletedEventArgs e);
    public partial class set_campaign_mergeCompletedEventArgs : SugarCompletedEventArgs<error_value> {
        internal set_campaign_mergeCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_entries_countCompletedEventHandler(object sender, get_entries_countCompletedEventArgs e);
    public partial class get_entries_countCompletedEventArgs : SugarCompletedEventArgs<get_entries_count_result> {
        internal get_entries_countCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void set_entries_detailsCompletedEventHandler(object sender, set_entries_detailsCompletedEventArgs e);
    public partial class set_entries_detailsCompletedEventArgs : SugarCompletedEventArgs<set_entries_detail_result> {
        internal set_entries_detailsCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void sync_get_modified_relationshipsCompletedEventHandler(object sender, sync_get_modified_relationshipsCompletedEventArgs e);
    public partial class sync_get_modified_relationshipsCompletedEventArgs : SugarCompletedEventArgs<get_entry_list_result_encoded> {
        internal sync_get_modified_relationshipsCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_modified_entriesCompletedEventHandler(object sender, get_modified_entriesCompletedEventArgs e);
    public partial class get_modified_entriesCompletedEventArgs : SugarCompletedEventArgs<get_sync_result_encoded> {
        internal get_modified_entriesCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_attendee_listCompletedEventHandler(object sender, get_attendee_listCompletedEventArgs e);
    public partial class get_attendee_listCompletedEventArgs : SugarCompletedEventArgs<get_sync_result_encoded> {
        internal get_attendee_listCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void create_sessionCompletedEventHandler(object sender, create_sessionCompletedEventArgs e);
    public partial class create_sessionCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal create_sessionCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void end_sessionCompletedEventHandler(object sender, end_sessionCompletedEventArgs e);
    public partial class end_sessionCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal end_sessionCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void contact_by_emailCompletedEventHandler(object sender, contact_by_emailCompletedEventArgs e);
    public partial class contact_by_emailCompletedEventArgs : SugarCompletedEventArgs<contact_detail[]> {
        internal contact_by_emailCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void get_contact_relationshipsCompletedEventHandler(object sender, get_contact_relationshipsCompletedEventArgs e);
    public partial class get_contact_relationshipsCompletedEventArgs : SugarCompletedEventArgs<contact_detail[]> {
        internal get_contact_relationshipsCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void user_listCompletedEventHandler(object sender, user_listCompletedEventArgs e);
    public partial class user_listCompletedEventArgs : SugarCompletedEventArgs<user_detail[]> {
        internal user_listCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void searchCompletedEventHandler(object sender, searchCompletedEventArgs e);
    public partial class searchCompletedEventArgs : SugarCompletedEventArgs<contact_detail[]> {
        internal searchCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void track_emailCompletedEventHandler(object sender, track_emailCompletedEventArgs e);
    public partial class track_emailCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal track_emailCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void create_contactCompletedEventHandler(object sender, create_contactCompletedEventArgs e);
    public partial class create_contactCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal create_contactCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void create_leadCompletedEventHandler(object sender, create_leadCompletedEventArgs e);
    public partial class create_leadCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal create_leadCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void create_accountCompletedEventHandler(object sender, create_accountCompletedEventArgs e);
    public partial class create_accountCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal create_accountCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void create_opportunityCompletedEventHandler(object sender, create_opportunityCompletedEventArgs e);
    public partial class create_opportunityCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal create_opportunityCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }

    public delegate void create_caseCompletedEventHandler(object sender, create_caseCompletedEventArgs e);
    public partial class create_caseCompletedEventArgs : SugarCompletedEventArgs<string> {
        internal create_caseCompletedEventArgs(object[] results, Exception exception, bool cancelled, object userState) : base(results, exception, cancelled, userState) { }
    }
}
